Partial Class frmPhieuXuat
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPhieuXuat))
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtTangQua = New DevExpress.XtraEditors.TextEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.cmdInA5 = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdInA4 = New DevExpress.XtraBars.BarButtonItem()
        Me.chkBL = New DevExpress.XtraEditors.CheckEdit()
        Me.txtSoPhieu = New DevExpress.XtraEditors.TextEdit()
        Me.txtTenKH = New DevExpress.XtraEditors.TextEdit()
        Me.dNgayLap = New DevExpress.XtraEditors.DateEdit()
        Me.txtMaKH = New DevExpress.XtraEditors.TextEdit()
        Me.cobHTTT = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblNgayLap = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblSoPhieu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblHTTT = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblKhachHang = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtID = New DevExpress.XtraEditors.TextEdit()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.gPhieuXuat = New DevExpress.XtraEditors.GroupControl()
        Me.gv1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gv2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.chkKhuyenMai = New DevExpress.XtraEditors.CheckEdit()
        Me.lblTT = New DevExpress.XtraEditors.LabelControl()
        Me.lbldvt = New DevExpress.XtraEditors.LabelControl()
        Me.lblSL = New DevExpress.XtraEditors.LabelControl()
        Me.lblDG = New DevExpress.XtraEditors.LabelControl()
        Me.lbltenhang = New DevExpress.XtraEditors.LabelControl()
        Me.lblmaso = New DevExpress.XtraEditors.LabelControl()
        Me.cmdUpdate = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.txtSL = New DevExpress.XtraEditors.TextEdit()
        Me.txtTT = New DevExpress.XtraEditors.TextEdit()
        Me.txtMaMH = New DevExpress.XtraEditors.TextEdit()
        Me.txtTenMH = New DevExpress.XtraEditors.TextEdit()
        Me.txtDVT = New DevExpress.XtraEditors.TextEdit()
        Me.txtDonGia = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdXem = New System.Windows.Forms.Button()
        Me.lblChonNgay = New DevExpress.XtraEditors.LabelControl()
        Me.dChonNgay = New DevExpress.XtraEditors.DateEdit()
        Me.cmdIn = New System.Windows.Forms.Button()
        Me.cmdSua = New System.Windows.Forms.Button()
        Me.cmdXoa = New System.Windows.Forms.Button()
        Me.cmdBoQua = New System.Windows.Forms.Button()
        Me.cmdLuu = New System.Windows.Forms.Button()
        Me.cmdMoi = New System.Windows.Forms.Button()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.gPhieuGiaoHang = New DevExpress.XtraEditors.GroupControl()
        Me.gv3 = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.txtKH = New System.Windows.Forms.TextBox()
        Me.txtGomNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblGomNo = New DevExpress.XtraEditors.LabelControl()
        Me.cmdInPhieuGiaoHang = New System.Windows.Forms.Button()
        Me.cobMaXe = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmdDong = New System.Windows.Forms.Button()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cobTenXe = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cobSoChuyen = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtTaiXe = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtNhanVien = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblXeTai = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblSoChuyen = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblTaiXe = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblNhanVien = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.txtTangQua.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSoPhieu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTenKH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dNgayLap.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dNgayLap.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaKH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cobHTTT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNgayLap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSoPhieu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHTTT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblKhachHang, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.gPhieuXuat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gPhieuXuat.SuspendLayout()
        CType(Me.gv1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gv2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.chkKhuyenMai.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaMH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTenMH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDVT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDonGia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.dChonNgay.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dChonNgay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.gPhieuGiaoHang, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gPhieuGiaoHang.SuspendLayout()
        CType(Me.gv3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.txtGomNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cobMaXe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cobTenXe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cobSoChuyen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaiXe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNhanVien.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblXeTai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSoChuyen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTaiXe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNhanVien, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.txtTangQua)
        Me.LayoutControl2.Controls.Add(Me.chkBL)
        Me.LayoutControl2.Controls.Add(Me.txtSoPhieu)
        Me.LayoutControl2.Controls.Add(Me.txtTenKH)
        Me.LayoutControl2.Controls.Add(Me.dNgayLap)
        Me.LayoutControl2.Controls.Add(Me.txtMaKH)
        Me.LayoutControl2.Controls.Add(Me.cobHTTT)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControl2.Margin = New System.Windows.Forms.Padding(0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(382, 205, 738, 350)
        Me.LayoutControl2.OptionsPrint.AppearanceGroupCaption.BackColor = System.Drawing.Color.LightGray
        Me.LayoutControl2.OptionsPrint.AppearanceGroupCaption.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.LayoutControl2.OptionsPrint.AppearanceGroupCaption.Options.UseBackColor = True
        Me.LayoutControl2.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.LayoutControl2.OptionsPrint.AppearanceGroupCaption.Options.UseTextOptions = True
        Me.LayoutControl2.OptionsPrint.AppearanceGroupCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControl2.OptionsPrint.AppearanceGroupCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LayoutControl2.OptionsPrint.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControl2.OptionsPrint.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LayoutControl2.OptionsPrint.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LayoutControl2.Root = Me.LayoutControlGroup1
        Me.LayoutControl2.Size = New System.Drawing.Size(850, 58)
        Me.LayoutControl2.TabIndex = 4
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'txtTangQua
        '
        Me.txtTangQua.Location = New System.Drawing.Point(637, 5)
        Me.txtTangQua.MenuManager = Me.BarManager1
        Me.txtTangQua.Name = "txtTangQua"
        Me.txtTangQua.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTangQua.Properties.Appearance.Options.UseFont = True
        Me.txtTangQua.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTangQua.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtTangQua.Properties.MaxLength = 100
        Me.txtTangQua.Size = New System.Drawing.Size(208, 22)
        Me.txtTangQua.StyleController = Me.LayoutControl2
        Me.txtTangQua.TabIndex = 21
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cmdInA5, Me.cmdInA4})
        Me.BarManager1.MaxItemId = 2
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1370, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 749)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1370, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 749)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1370, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 749)
        '
        'cmdInA5
        '
        Me.cmdInA5.Caption = "Phiếu A5"
        Me.cmdInA5.Id = 0
        Me.cmdInA5.Name = "cmdInA5"
        '
        'cmdInA4
        '
        Me.cmdInA4.Caption = "Phiếu A4"
        Me.cmdInA4.Id = 1
        Me.cmdInA4.Name = "cmdInA4"
        '
        'chkBL
        '
        Me.chkBL.Location = New System.Drawing.Point(570, 31)
        Me.chkBL.MenuManager = Me.BarManager1
        Me.chkBL.Name = "chkBL"
        Me.chkBL.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.chkBL.Properties.Appearance.Options.UseFont = True
        Me.chkBL.Properties.Caption = "Bán lẻ"
        Me.chkBL.Size = New System.Drawing.Size(275, 21)
        Me.chkBL.StyleController = Me.LayoutControl2
        Me.chkBL.TabIndex = 13
        '
        'txtSoPhieu
        '
        Me.txtSoPhieu.Location = New System.Drawing.Point(84, 5)
        Me.txtSoPhieu.Name = "txtSoPhieu"
        Me.txtSoPhieu.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtSoPhieu.Properties.Appearance.Options.UseFont = True
        Me.txtSoPhieu.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtSoPhieu.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtSoPhieu.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtSoPhieu.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtSoPhieu.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSoPhieu.Properties.MaxLength = 10
        Me.txtSoPhieu.Size = New System.Drawing.Size(70, 22)
        Me.txtSoPhieu.StyleController = Me.LayoutControl2
        Me.txtSoPhieu.TabIndex = 1
        '
        'txtTenKH
        '
        Me.txtTenKH.Enabled = False
        Me.txtTenKH.Location = New System.Drawing.Point(158, 31)
        Me.txtTenKH.Name = "txtTenKH"
        Me.txtTenKH.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTenKH.Properties.Appearance.Options.UseFont = True
        Me.txtTenKH.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTenKH.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtTenKH.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTenKH.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtTenKH.Size = New System.Drawing.Size(408, 22)
        Me.txtTenKH.StyleController = Me.LayoutControl2
        Me.txtTenKH.TabIndex = 9
        '
        'dNgayLap
        '
        Me.dNgayLap.EditValue = Nothing
        Me.dNgayLap.Enabled = False
        Me.dNgayLap.Location = New System.Drawing.Point(237, 5)
        Me.dNgayLap.Name = "dNgayLap"
        Me.dNgayLap.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dNgayLap.Properties.Appearance.Options.UseFont = True
        Me.dNgayLap.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dNgayLap.Properties.AppearanceDisabled.Options.UseFont = True
        Me.dNgayLap.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dNgayLap.Properties.AppearanceDropDown.Options.UseFont = True
        Me.dNgayLap.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dNgayLap.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.dNgayLap.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dNgayLap.Properties.AppearanceFocused.Options.UseFont = True
        Me.dNgayLap.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dNgayLap.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dNgayLap.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.dNgayLap.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.dNgayLap.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dNgayLap.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.dNgayLap.Size = New System.Drawing.Size(117, 22)
        Me.dNgayLap.StyleController = Me.LayoutControl2
        Me.dNgayLap.TabIndex = 3
        '
        'txtMaKH
        '
        Me.txtMaKH.Location = New System.Drawing.Point(84, 31)
        Me.txtMaKH.Name = "txtMaKH"
        Me.txtMaKH.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMaKH.Properties.Appearance.Options.UseFont = True
        Me.txtMaKH.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMaKH.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtMaKH.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMaKH.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtMaKH.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMaKH.Size = New System.Drawing.Size(70, 22)
        Me.txtMaKH.StyleController = Me.LayoutControl2
        Me.txtMaKH.TabIndex = 8
        '
        'cobHTTT
        '
        Me.cobHTTT.Location = New System.Drawing.Point(437, 5)
        Me.cobHTTT.Name = "cobHTTT"
        Me.cobHTTT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobHTTT.Properties.Appearance.Options.UseFont = True
        Me.cobHTTT.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobHTTT.Properties.AppearanceDisabled.Options.UseFont = True
        Me.cobHTTT.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobHTTT.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cobHTTT.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobHTTT.Properties.AppearanceFocused.Options.UseFont = True
        Me.cobHTTT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cobHTTT.Properties.Items.AddRange(New Object() {"Tiền mặt", "Chuyển khoản", "TM/CK", "Công nợ"})
        Me.cobHTTT.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cobHTTT.Size = New System.Drawing.Size(129, 22)
        Me.cobHTTT.StyleController = Me.LayoutControl2
        Me.cobHTTT.TabIndex = 5
        Me.cobHTTT.ToolTip = "Hình thức này dùng để thể hiện trên hóa đơn hoặc các phiếu khi in ra"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblNgayLap, Me.lblSoPhieu, Me.lblHTTT, Me.lblKhachHang, Me.LayoutControlItem9, Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(850, 58)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lblNgayLap
        '
        Me.lblNgayLap.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblNgayLap.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblNgayLap.AppearanceItemCaption.Options.UseFont = True
        Me.lblNgayLap.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblNgayLap.Control = Me.dNgayLap
        Me.lblNgayLap.CustomizationFormText = "Ngày CT:"
        Me.lblNgayLap.Location = New System.Drawing.Point(153, 0)
        Me.lblNgayLap.Name = "lblNgayLap"
        Me.lblNgayLap.Size = New System.Drawing.Size(200, 26)
        Me.lblNgayLap.Text = "Ngày lập:"
        Me.lblNgayLap.TextSize = New System.Drawing.Size(76, 17)
        '
        'lblSoPhieu
        '
        Me.lblSoPhieu.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblSoPhieu.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblSoPhieu.AppearanceItemCaption.Options.UseFont = True
        Me.lblSoPhieu.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblSoPhieu.Control = Me.txtSoPhieu
        Me.lblSoPhieu.CustomizationFormText = "Số CT:"
        Me.lblSoPhieu.Location = New System.Drawing.Point(0, 0)
        Me.lblSoPhieu.Name = "lblSoPhieu"
        Me.lblSoPhieu.Size = New System.Drawing.Size(153, 26)
        Me.lblSoPhieu.Text = "Số hóa đơn:"
        Me.lblSoPhieu.TextSize = New System.Drawing.Size(76, 17)
        '
        'lblHTTT
        '
        Me.lblHTTT.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblHTTT.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblHTTT.AppearanceItemCaption.Options.UseFont = True
        Me.lblHTTT.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblHTTT.Control = Me.cobHTTT
        Me.lblHTTT.CustomizationFormText = "Thanh toán"
        Me.lblHTTT.Location = New System.Drawing.Point(353, 0)
        Me.lblHTTT.MinSize = New System.Drawing.Size(50, 25)
        Me.lblHTTT.Name = "lblHTTT"
        Me.lblHTTT.Size = New System.Drawing.Size(212, 26)
        Me.lblHTTT.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblHTTT.Text = "Thanh toán:"
        Me.lblHTTT.TextSize = New System.Drawing.Size(76, 16)
        '
        'lblKhachHang
        '
        Me.lblKhachHang.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblKhachHang.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblKhachHang.AppearanceItemCaption.Options.UseFont = True
        Me.lblKhachHang.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblKhachHang.Control = Me.txtMaKH
        Me.lblKhachHang.CustomizationFormText = "Nhà CC:"
        Me.lblKhachHang.Location = New System.Drawing.Point(0, 26)
        Me.lblKhachHang.Name = "lblKhachHang"
        Me.lblKhachHang.Size = New System.Drawing.Size(153, 26)
        Me.lblKhachHang.Text = "Khách hàng:"
        Me.lblKhachHang.TextSize = New System.Drawing.Size(76, 16)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtTenKH
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(153, 26)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(412, 26)
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.txtTangQua
        Me.LayoutControlItem1.CustomizationFormText = "Quà:"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(565, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(279, 26)
        Me.LayoutControlItem1.Text = "Quà tặng:"
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(62, 17)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkBL
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(565, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(279, 26)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'txtID
        '
        Me.txtID.Enabled = False
        Me.txtID.Location = New System.Drawing.Point(791, 9)
        Me.txtID.Name = "txtID"
        Me.txtID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtID.Properties.Appearance.Options.UseFont = True
        Me.txtID.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtID.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtID.Size = New System.Drawing.Size(45, 22)
        Me.txtID.TabIndex = 11
        Me.txtID.Visible = False
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.gPhieuXuat)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.gv2)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.PanelControl1)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.PanelControl3)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.PanelControl6)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.gPhieuGiaoHang)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControl4)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.LayoutControl1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1370, 749)
        Me.SplitContainerControl1.SplitterPosition = 854
        Me.SplitContainerControl1.TabIndex = 5
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'gPhieuXuat
        '
        Me.gPhieuXuat.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.gPhieuXuat.AppearanceCaption.Options.UseFont = True
        Me.gPhieuXuat.Controls.Add(Me.gv1)
        Me.gPhieuXuat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gPhieuXuat.Location = New System.Drawing.Point(0, 336)
        Me.gPhieuXuat.Name = "gPhieuXuat"
        Me.gPhieuXuat.Size = New System.Drawing.Size(854, 413)
        Me.gPhieuXuat.TabIndex = 35
        Me.gPhieuXuat.Text = "Danh sách hóa đơn"
        '
        'gv1
        '
        Me.gv1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.gv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gv1.Location = New System.Drawing.Point(2, 24)
        Me.gv1.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.gv1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gv1.MainView = Me.GridView1
        Me.gv1.Name = "gv1"
        Me.gv1.Size = New System.Drawing.Size(850, 387)
        Me.gv1.TabIndex = 32
        Me.gv1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView1.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView1.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView1.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.FooterPanel.Options.UseFont = True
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
        Me.GridView1.GroupPanelText = "Danh sách hóa đơn nhập"
        Me.GridView1.IndicatorWidth = 45
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'gv2
        '
        Me.gv2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.gv2.Dock = System.Windows.Forms.DockStyle.Top
        Me.gv2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gv2.Location = New System.Drawing.Point(0, 151)
        Me.gv2.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.gv2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gv2.MainView = Me.GridView2
        Me.gv2.Name = "gv2"
        Me.gv2.Size = New System.Drawing.Size(854, 185)
        Me.gv2.TabIndex = 18
        Me.gv2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView2.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView2.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView2.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView2.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GridView2.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView2.Appearance.OddRow.Options.UseFont = True
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView2.Appearance.Row.Options.UseFont = True
        Me.GridView2.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView2.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView2.ColumnPanelRowHeight = 25
        Me.GridView2.GridControl = Me.gv2
        Me.GridView2.GroupPanelText = "Danh sách mặt hàng trong hóa đơn"
        Me.GridView2.IndicatorWidth = 30
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.chkKhuyenMai)
        Me.PanelControl1.Controls.Add(Me.lblTT)
        Me.PanelControl1.Controls.Add(Me.lbldvt)
        Me.PanelControl1.Controls.Add(Me.lblSL)
        Me.PanelControl1.Controls.Add(Me.lblDG)
        Me.PanelControl1.Controls.Add(Me.lbltenhang)
        Me.PanelControl1.Controls.Add(Me.lblmaso)
        Me.PanelControl1.Controls.Add(Me.cmdUpdate)
        Me.PanelControl1.Controls.Add(Me.cmdDelete)
        Me.PanelControl1.Controls.Add(Me.cmdAdd)
        Me.PanelControl1.Controls.Add(Me.txtSL)
        Me.PanelControl1.Controls.Add(Me.txtTT)
        Me.PanelControl1.Controls.Add(Me.txtMaMH)
        Me.PanelControl1.Controls.Add(Me.txtTenMH)
        Me.PanelControl1.Controls.Add(Me.txtDVT)
        Me.PanelControl1.Controls.Add(Me.txtDonGia)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 106)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(854, 45)
        Me.PanelControl1.TabIndex = 5
        '
        'chkKhuyenMai
        '
        Me.chkKhuyenMai.Location = New System.Drawing.Point(659, 2)
        Me.chkKhuyenMai.MenuManager = Me.BarManager1
        Me.chkKhuyenMai.Name = "chkKhuyenMai"
        Me.chkKhuyenMai.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkKhuyenMai.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.chkKhuyenMai.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.chkKhuyenMai.Properties.Appearance.Options.UseBackColor = True
        Me.chkKhuyenMai.Properties.Appearance.Options.UseFont = True
        Me.chkKhuyenMai.Properties.Appearance.Options.UseForeColor = True
        Me.chkKhuyenMai.Properties.Caption = "Khuyến mãi"
        Me.chkKhuyenMai.Size = New System.Drawing.Size(117, 19)
        Me.chkKhuyenMai.TabIndex = 31
        '
        'lblTT
        '
        Me.lblTT.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTT.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblTT.Location = New System.Drawing.Point(549, 5)
        Me.lblTT.Name = "lblTT"
        Me.lblTT.Size = New System.Drawing.Size(66, 14)
        Me.lblTT.TabIndex = 4
        Me.lblTT.Text = "Thành tiền"
        '
        'lbldvt
        '
        Me.lbldvt.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldvt.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lbldvt.Location = New System.Drawing.Point(317, 5)
        Me.lbldvt.Name = "lbldvt"
        Me.lbldvt.Size = New System.Drawing.Size(25, 14)
        Me.lbldvt.TabIndex = 4
        Me.lbldvt.Text = "ĐVT"
        '
        'lblSL
        '
        Me.lblSL.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSL.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblSL.Location = New System.Drawing.Point(392, 5)
        Me.lblSL.Name = "lblSL"
        Me.lblSL.Size = New System.Drawing.Size(15, 14)
        Me.lblSL.TabIndex = 4
        Me.lblSL.Text = "SL"
        '
        'lblDG
        '
        Me.lblDG.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDG.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblDG.Location = New System.Drawing.Point(454, 5)
        Me.lblDG.Name = "lblDG"
        Me.lblDG.Size = New System.Drawing.Size(47, 14)
        Me.lblDG.TabIndex = 4
        Me.lblDG.Text = "Đơn giá"
        '
        'lbltenhang
        '
        Me.lbltenhang.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltenhang.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lbltenhang.Location = New System.Drawing.Point(60, 5)
        Me.lbltenhang.Name = "lbltenhang"
        Me.lbltenhang.Size = New System.Drawing.Size(85, 14)
        Me.lbltenhang.TabIndex = 4
        Me.lbltenhang.Text = "Tên mặt hàng"
        '
        'lblmaso
        '
        Me.lblmaso.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmaso.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblmaso.Location = New System.Drawing.Point(2, 5)
        Me.lblmaso.Name = "lblmaso"
        Me.lblmaso.Size = New System.Drawing.Size(36, 14)
        Me.lblmaso.TabIndex = 4
        Me.lblmaso.Text = "Mã số"
        '
        'cmdUpdate
        '
        Me.cmdUpdate.AutoSize = True
        Me.cmdUpdate.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdUpdate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdate.ForeColor = System.Drawing.Color.Red
        Me.cmdUpdate.Location = New System.Drawing.Point(754, 21)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(38, 24)
        Me.cmdUpdate.TabIndex = 30
        Me.cmdUpdate.Text = "Sửa"
        Me.cmdUpdate.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.AutoSize = True
        Me.cmdDelete.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDelete.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.Color.Red
        Me.cmdDelete.Location = New System.Drawing.Point(713, 21)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(37, 24)
        Me.cmdDelete.TabIndex = 29
        Me.cmdDelete.Text = "Xóa"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdAdd
        '
        Me.cmdAdd.AutoSize = True
        Me.cmdAdd.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAdd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.ForeColor = System.Drawing.Color.Red
        Me.cmdAdd.Location = New System.Drawing.Point(659, 21)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(49, 24)
        Me.cmdAdd.TabIndex = 28
        Me.cmdAdd.Text = "Thêm"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'txtSL
        '
        Me.txtSL.EditValue = ""
        Me.txtSL.Location = New System.Drawing.Point(392, 23)
        Me.txtSL.Name = "txtSL"
        Me.txtSL.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.6!)
        Me.txtSL.Properties.Appearance.Options.UseFont = True
        Me.txtSL.Properties.Mask.EditMask = "n1"
        Me.txtSL.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSL.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSL.Properties.MaxLength = 8
        Me.txtSL.Size = New System.Drawing.Size(63, 20)
        Me.txtSL.TabIndex = 26
        '
        'txtTT
        '
        Me.txtTT.EditValue = ""
        Me.txtTT.Enabled = False
        Me.txtTT.Location = New System.Drawing.Point(549, 23)
        Me.txtTT.Name = "txtTT"
        Me.txtTT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.6!)
        Me.txtTT.Properties.Appearance.Options.UseFont = True
        Me.txtTT.Properties.Mask.EditMask = "n0"
        Me.txtTT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtTT.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtTT.Size = New System.Drawing.Size(110, 20)
        Me.txtTT.TabIndex = 27
        '
        'txtMaMH
        '
        Me.txtMaMH.EditValue = ""
        Me.txtMaMH.Location = New System.Drawing.Point(2, 23)
        Me.txtMaMH.Name = "txtMaMH"
        Me.txtMaMH.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.6!)
        Me.txtMaMH.Properties.Appearance.Options.UseFont = True
        Me.txtMaMH.Size = New System.Drawing.Size(58, 20)
        Me.txtMaMH.TabIndex = 19
        '
        'txtTenMH
        '
        Me.txtTenMH.Enabled = False
        Me.txtTenMH.Location = New System.Drawing.Point(60, 23)
        Me.txtTenMH.Name = "txtTenMH"
        Me.txtTenMH.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.6!)
        Me.txtTenMH.Properties.Appearance.Options.UseFont = True
        Me.txtTenMH.Size = New System.Drawing.Size(258, 20)
        Me.txtTenMH.TabIndex = 20
        '
        'txtDVT
        '
        Me.txtDVT.EditValue = ""
        Me.txtDVT.Enabled = False
        Me.txtDVT.Location = New System.Drawing.Point(317, 23)
        Me.txtDVT.Name = "txtDVT"
        Me.txtDVT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.6!)
        Me.txtDVT.Properties.Appearance.Options.UseFont = True
        Me.txtDVT.Properties.MaxLength = 8
        Me.txtDVT.Size = New System.Drawing.Size(74, 20)
        Me.txtDVT.TabIndex = 22
        '
        'txtDonGia
        '
        Me.txtDonGia.EditValue = ""
        Me.txtDonGia.Location = New System.Drawing.Point(454, 23)
        Me.txtDonGia.Name = "txtDonGia"
        Me.txtDonGia.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.6!)
        Me.txtDonGia.Properties.Appearance.Options.UseFont = True
        Me.txtDonGia.Properties.EditFormat.FormatString = "n0"
        Me.txtDonGia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDonGia.Size = New System.Drawing.Size(94, 20)
        Me.txtDonGia.TabIndex = 25
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.cmdXem)
        Me.PanelControl3.Controls.Add(Me.lblChonNgay)
        Me.PanelControl3.Controls.Add(Me.dChonNgay)
        Me.PanelControl3.Controls.Add(Me.cmdIn)
        Me.PanelControl3.Controls.Add(Me.cmdSua)
        Me.PanelControl3.Controls.Add(Me.cmdXoa)
        Me.PanelControl3.Controls.Add(Me.cmdBoQua)
        Me.PanelControl3.Controls.Add(Me.cmdLuu)
        Me.PanelControl3.Controls.Add(Me.txtID)
        Me.PanelControl3.Controls.Add(Me.cmdMoi)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 62)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(854, 44)
        Me.PanelControl3.TabIndex = 7
        '
        'cmdXem
        '
        Me.cmdXem.AutoSize = True
        Me.cmdXem.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdXem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdXem.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdXem.Image = CType(resources.GetObject("cmdXem.Image"), System.Drawing.Image)
        Me.cmdXem.Location = New System.Drawing.Point(724, 7)
        Me.cmdXem.Name = "cmdXem"
        Me.cmdXem.Size = New System.Drawing.Size(61, 27)
        Me.cmdXem.TabIndex = 31
        Me.cmdXem.Text = "Xem"
        Me.cmdXem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdXem.UseVisualStyleBackColor = True
        '
        'lblChonNgay
        '
        Me.lblChonNgay.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblChonNgay.Location = New System.Drawing.Point(444, 12)
        Me.lblChonNgay.Name = "lblChonNgay"
        Me.lblChonNgay.Size = New System.Drawing.Size(104, 17)
        Me.lblChonNgay.TabIndex = 32
        Me.lblChonNgay.Text = "Chọn ngày xem:"
        '
        'dChonNgay
        '
        Me.dChonNgay.EditValue = Nothing
        Me.dChonNgay.Location = New System.Drawing.Point(566, 9)
        Me.dChonNgay.Name = "dChonNgay"
        Me.dChonNgay.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dChonNgay.Properties.Appearance.Options.UseFont = True
        Me.dChonNgay.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dChonNgay.Properties.AppearanceDisabled.Options.UseFont = True
        Me.dChonNgay.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dChonNgay.Properties.AppearanceDropDown.Options.UseFont = True
        Me.dChonNgay.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dChonNgay.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.dChonNgay.Properties.AppearanceDropDownHeaderHighlight.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dChonNgay.Properties.AppearanceDropDownHeaderHighlight.Options.UseFont = True
        Me.dChonNgay.Properties.AppearanceDropDownHighlight.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dChonNgay.Properties.AppearanceDropDownHighlight.Options.UseFont = True
        Me.dChonNgay.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dChonNgay.Properties.AppearanceFocused.Options.UseFont = True
        Me.dChonNgay.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dChonNgay.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dChonNgay.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.dChonNgay.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dChonNgay.Size = New System.Drawing.Size(109, 22)
        Me.dChonNgay.TabIndex = 29
        '
        'cmdIn
        '
        Me.cmdIn.AutoSize = True
        Me.cmdIn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdIn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdIn.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdIn.Image = CType(resources.GetObject("cmdIn.Image"), System.Drawing.Image)
        Me.cmdIn.Location = New System.Drawing.Point(333, 7)
        Me.cmdIn.Name = "cmdIn"
        Me.cmdIn.Size = New System.Drawing.Size(101, 27)
        Me.cmdIn.TabIndex = 15
        Me.cmdIn.Text = "In hóa đơn"
        Me.cmdIn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdIn.UseVisualStyleBackColor = True
        '
        'cmdSua
        '
        Me.cmdSua.AutoSize = True
        Me.cmdSua.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdSua.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSua.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdSua.Image = CType(resources.GetObject("cmdSua.Image"), System.Drawing.Image)
        Me.cmdSua.Location = New System.Drawing.Point(267, 7)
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
        Me.cmdXoa.Location = New System.Drawing.Point(206, 7)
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
        Me.cmdBoQua.Location = New System.Drawing.Point(125, 7)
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
        Me.cmdLuu.Location = New System.Drawing.Point(63, 7)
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
        Me.cmdMoi.TabIndex = 0
        Me.cmdMoi.Text = "Mới"
        Me.cmdMoi.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdMoi.UseVisualStyleBackColor = False
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.LayoutControl2)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(854, 62)
        Me.PanelControl6.TabIndex = 20
        '
        'gPhieuGiaoHang
        '
        Me.gPhieuGiaoHang.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.gPhieuGiaoHang.AppearanceCaption.Options.UseFont = True
        Me.gPhieuGiaoHang.Controls.Add(Me.gv3)
        Me.gPhieuGiaoHang.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gPhieuGiaoHang.Location = New System.Drawing.Point(0, 144)
        Me.gPhieuGiaoHang.Name = "gPhieuGiaoHang"
        Me.gPhieuGiaoHang.Size = New System.Drawing.Size(511, 605)
        Me.gPhieuGiaoHang.TabIndex = 34
        Me.gPhieuGiaoHang.Text = "Phiếu giao hàng"
        '
        'gv3
        '
        Me.gv3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.gv3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gv3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gv3.Location = New System.Drawing.Point(2, 24)
        Me.gv3.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.gv3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gv3.MainView = Me.GridView3
        Me.gv3.Name = "gv3"
        Me.gv3.Size = New System.Drawing.Size(507, 579)
        Me.gv3.TabIndex = 32
        Me.gv3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView3.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView3.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView3.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView3.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView3.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView3.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView3.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView3.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView3.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GridView3.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView3.Appearance.OddRow.Options.UseFont = True
        Me.GridView3.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView3.Appearance.Row.Options.UseFont = True
        Me.GridView3.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView3.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView3.ColumnPanelRowHeight = 25
        Me.GridView3.GridControl = Me.gv3
        Me.GridView3.GroupPanelText = "Danh sách hóa đơn nhập"
        Me.GridView3.IndicatorWidth = 45
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsBehavior.Editable = False
        Me.GridView3.OptionsView.ColumnAutoWidth = False
        Me.GridView3.OptionsView.ShowAutoFilterRow = True
        Me.GridView3.OptionsView.ShowFooter = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.txtKH)
        Me.PanelControl4.Controls.Add(Me.txtGomNo)
        Me.PanelControl4.Controls.Add(Me.lblGomNo)
        Me.PanelControl4.Controls.Add(Me.cmdInPhieuGiaoHang)
        Me.PanelControl4.Controls.Add(Me.cobMaXe)
        Me.PanelControl4.Controls.Add(Me.cmdDong)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 82)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(511, 62)
        Me.PanelControl4.TabIndex = 0
        '
        'txtKH
        '
        Me.txtKH.Location = New System.Drawing.Point(95, 37)
        Me.txtKH.Multiline = True
        Me.txtKH.Name = "txtKH"
        Me.txtKH.Size = New System.Drawing.Size(100, 20)
        Me.txtKH.TabIndex = 20
        Me.txtKH.Visible = False
        '
        'txtGomNo
        '
        Me.txtGomNo.Location = New System.Drawing.Point(253, 17)
        Me.txtGomNo.MenuManager = Me.BarManager1
        Me.txtGomNo.Name = "txtGomNo"
        Me.txtGomNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtGomNo.Properties.Appearance.Options.UseFont = True
        Me.txtGomNo.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtGomNo.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtGomNo.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtGomNo.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtGomNo.Size = New System.Drawing.Size(250, 22)
        Me.txtGomNo.TabIndex = 19
        '
        'lblGomNo
        '
        Me.lblGomNo.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblGomNo.Location = New System.Drawing.Point(183, 20)
        Me.lblGomNo.Name = "lblGomNo"
        Me.lblGomNo.Size = New System.Drawing.Size(54, 17)
        Me.lblGomNo.TabIndex = 18
        Me.lblGomNo.Text = "Gom nợ:"
        '
        'cmdInPhieuGiaoHang
        '
        Me.cmdInPhieuGiaoHang.AutoSize = True
        Me.cmdInPhieuGiaoHang.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdInPhieuGiaoHang.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdInPhieuGiaoHang.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdInPhieuGiaoHang.Image = CType(resources.GetObject("cmdInPhieuGiaoHang.Image"), System.Drawing.Image)
        Me.cmdInPhieuGiaoHang.Location = New System.Drawing.Point(5, 15)
        Me.cmdInPhieuGiaoHang.Name = "cmdInPhieuGiaoHang"
        Me.cmdInPhieuGiaoHang.Size = New System.Drawing.Size(83, 27)
        Me.cmdInPhieuGiaoHang.TabIndex = 17
        Me.cmdInPhieuGiaoHang.Text = "In Phiếu"
        Me.cmdInPhieuGiaoHang.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdInPhieuGiaoHang.UseVisualStyleBackColor = True
        '
        'cobMaXe
        '
        Me.cobMaXe.Enabled = False
        Me.cobMaXe.Location = New System.Drawing.Point(207, -3)
        Me.cobMaXe.MenuManager = Me.BarManager1
        Me.cobMaXe.Name = "cobMaXe"
        Me.cobMaXe.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobMaXe.Properties.Appearance.Options.UseFont = True
        Me.cobMaXe.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobMaXe.Properties.AppearanceDisabled.Options.UseFont = True
        Me.cobMaXe.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobMaXe.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cobMaXe.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobMaXe.Properties.AppearanceFocused.Options.UseFont = True
        Me.cobMaXe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cobMaXe.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cobMaXe.Size = New System.Drawing.Size(50, 22)
        Me.cobMaXe.TabIndex = 5
        Me.cobMaXe.Visible = False
        '
        'cmdDong
        '
        Me.cmdDong.AutoSize = True
        Me.cmdDong.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdDong.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDong.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdDong.Image = CType(resources.GetObject("cmdDong.Image"), System.Drawing.Image)
        Me.cmdDong.Location = New System.Drawing.Point(94, 15)
        Me.cmdDong.Name = "cmdDong"
        Me.cmdDong.Size = New System.Drawing.Size(83, 27)
        Me.cmdDong.TabIndex = 17
        Me.cmdDong.Text = "Đóng lại"
        Me.cmdDong.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdDong.UseVisualStyleBackColor = True
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Appearance.Control.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.LayoutControl1.Appearance.Control.Options.UseFont = True
        Me.LayoutControl1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.LayoutControl1.Controls.Add(Me.cobTenXe)
        Me.LayoutControl1.Controls.Add(Me.cobSoChuyen)
        Me.LayoutControl1.Controls.Add(Me.txtTaiXe)
        Me.LayoutControl1.Controls.Add(Me.txtNhanVien)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LayoutControl1.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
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
        Me.LayoutControl1.Size = New System.Drawing.Size(511, 82)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cobTenXe
        '
        Me.cobTenXe.Location = New System.Drawing.Point(81, 17)
        Me.cobTenXe.MenuManager = Me.BarManager1
        Me.cobTenXe.Name = "cobTenXe"
        Me.cobTenXe.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobTenXe.Properties.Appearance.Options.UseFont = True
        Me.cobTenXe.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobTenXe.Properties.AppearanceDisabled.Options.UseFont = True
        Me.cobTenXe.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobTenXe.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cobTenXe.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobTenXe.Properties.AppearanceFocused.Options.UseFont = True
        Me.cobTenXe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cobTenXe.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cobTenXe.Size = New System.Drawing.Size(192, 22)
        Me.cobTenXe.StyleController = Me.LayoutControl1
        Me.cobTenXe.TabIndex = 4
        '
        'cobSoChuyen
        '
        Me.cobSoChuyen.Location = New System.Drawing.Point(351, 17)
        Me.cobSoChuyen.MenuManager = Me.BarManager1
        Me.cobSoChuyen.Name = "cobSoChuyen"
        Me.cobSoChuyen.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobSoChuyen.Properties.Appearance.Options.UseFont = True
        Me.cobSoChuyen.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobSoChuyen.Properties.AppearanceDisabled.Options.UseFont = True
        Me.cobSoChuyen.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobSoChuyen.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cobSoChuyen.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobSoChuyen.Properties.AppearanceFocused.Options.UseFont = True
        Me.cobSoChuyen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cobSoChuyen.Properties.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cobSoChuyen.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cobSoChuyen.Size = New System.Drawing.Size(153, 22)
        Me.cobSoChuyen.StyleController = Me.LayoutControl1
        Me.cobSoChuyen.TabIndex = 7
        '
        'txtTaiXe
        '
        Me.txtTaiXe.Location = New System.Drawing.Point(81, 43)
        Me.txtTaiXe.MenuManager = Me.BarManager1
        Me.txtTaiXe.Name = "txtTaiXe"
        Me.txtTaiXe.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTaiXe.Properties.Appearance.Options.UseFont = True
        Me.txtTaiXe.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTaiXe.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtTaiXe.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTaiXe.Properties.AppearanceDropDown.Options.UseFont = True
        Me.txtTaiXe.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTaiXe.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtTaiXe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTaiXe.Properties.MaxLength = 50
        Me.txtTaiXe.Size = New System.Drawing.Size(192, 22)
        Me.txtTaiXe.StyleController = Me.LayoutControl1
        Me.txtTaiXe.TabIndex = 8
        '
        'txtNhanVien
        '
        Me.txtNhanVien.Location = New System.Drawing.Point(351, 43)
        Me.txtNhanVien.MenuManager = Me.BarManager1
        Me.txtNhanVien.Name = "txtNhanVien"
        Me.txtNhanVien.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtNhanVien.Properties.Appearance.Options.UseFont = True
        Me.txtNhanVien.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtNhanVien.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtNhanVien.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtNhanVien.Properties.AppearanceDropDown.Options.UseFont = True
        Me.txtNhanVien.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtNhanVien.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtNhanVien.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtNhanVien.Properties.MaxLength = 50
        Me.txtNhanVien.Size = New System.Drawing.Size(153, 22)
        Me.txtNhanVien.StyleController = Me.LayoutControl1
        Me.txtNhanVien.TabIndex = 9
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblXeTai, Me.lblSoChuyen, Me.lblTaiXe, Me.lblNhanVien})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 15, 5)
        Me.Root.Size = New System.Drawing.Size(511, 82)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'lblXeTai
        '
        Me.lblXeTai.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblXeTai.AppearanceItemCaption.Options.UseFont = True
        Me.lblXeTai.Control = Me.cobTenXe
        Me.lblXeTai.CustomizationFormText = "Chọn xe:"
        Me.lblXeTai.Location = New System.Drawing.Point(0, 0)
        Me.lblXeTai.Name = "lblXeTai"
        Me.lblXeTai.Size = New System.Drawing.Size(270, 26)
        Me.lblXeTai.Text = "Chọn xe:"
        Me.lblXeTai.TextSize = New System.Drawing.Size(71, 17)
        '
        'lblSoChuyen
        '
        Me.lblSoChuyen.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblSoChuyen.AppearanceItemCaption.Options.UseFont = True
        Me.lblSoChuyen.Control = Me.cobSoChuyen
        Me.lblSoChuyen.CustomizationFormText = "Số chuyến:"
        Me.lblSoChuyen.Location = New System.Drawing.Point(270, 0)
        Me.lblSoChuyen.Name = "lblSoChuyen"
        Me.lblSoChuyen.Size = New System.Drawing.Size(231, 26)
        Me.lblSoChuyen.Text = "Số chuyến:"
        Me.lblSoChuyen.TextSize = New System.Drawing.Size(71, 17)
        '
        'lblTaiXe
        '
        Me.lblTaiXe.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblTaiXe.AppearanceItemCaption.Options.UseFont = True
        Me.lblTaiXe.Control = Me.txtTaiXe
        Me.lblTaiXe.CustomizationFormText = "Tài xế:"
        Me.lblTaiXe.Location = New System.Drawing.Point(0, 26)
        Me.lblTaiXe.Name = "lblTaiXe"
        Me.lblTaiXe.Size = New System.Drawing.Size(270, 36)
        Me.lblTaiXe.Text = "Tài xế:"
        Me.lblTaiXe.TextSize = New System.Drawing.Size(71, 17)
        '
        'lblNhanVien
        '
        Me.lblNhanVien.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblNhanVien.AppearanceItemCaption.Options.UseFont = True
        Me.lblNhanVien.Control = Me.txtNhanVien
        Me.lblNhanVien.CustomizationFormText = "Nhân viên:"
        Me.lblNhanVien.Location = New System.Drawing.Point(270, 26)
        Me.lblNhanVien.Name = "lblNhanVien"
        Me.lblNhanVien.Size = New System.Drawing.Size(231, 36)
        Me.lblNhanVien.Text = "Nhân viên:"
        Me.lblNhanVien.TextSize = New System.Drawing.Size(71, 16)
        '
        'frmPhieuXuat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1370, 749)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.Name = "frmPhieuXuat"
        Me.Text = "Hóa đơn bán hàng"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.txtTangQua.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSoPhieu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTenKH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dNgayLap.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dNgayLap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaKH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cobHTTT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNgayLap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSoPhieu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHTTT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblKhachHang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.gPhieuXuat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gPhieuXuat.ResumeLayout(False)
        CType(Me.gv1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gv2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.chkKhuyenMai.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaMH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTenMH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDVT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDonGia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.dChonNgay.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dChonNgay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.gPhieuGiaoHang, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gPhieuGiaoHang.ResumeLayout(False)
        CType(Me.gv3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.txtGomNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cobMaXe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cobTenXe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cobSoChuyen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaiXe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNhanVien.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblXeTai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSoChuyen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTaiXe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNhanVien, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
