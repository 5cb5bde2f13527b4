<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Toolbar = New DevExpress.XtraBars.Bar()
        Me.barHethong = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuHeThong = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.mnCaiDatThamSo = New DevExpress.XtraBars.BarButtonItem()
        Me.mnNhatKy = New DevExpress.XtraBars.BarButtonItem()
        Me.mnMoKetNoi = New DevExpress.XtraBars.BarButtonItem()
        Me.mnBanQuyen = New DevExpress.XtraBars.BarButtonItem()
        Me.mnSaoLuu = New DevExpress.XtraBars.BarButtonItem()
        Me.mnPhucHoi = New DevExpress.XtraBars.BarButtonItem()
        Me.mnThoat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDanhmuc = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuDanhMuc = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.mnNhanVien = New DevExpress.XtraBars.BarButtonItem()
        Me.mnKhachHang = New DevExpress.XtraBars.BarButtonItem()
        Me.mnXetai = New DevExpress.XtraBars.BarButtonItem()
        Me.mnLoai = New DevExpress.XtraBars.BarButtonItem()
        Me.mnMatHang = New DevExpress.XtraBars.BarButtonItem()
        Me.barBanRa = New DevExpress.XtraBars.BarButtonItem()
        Me.barThongKe = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuThongKe = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.mnTKBanRa = New DevExpress.XtraBars.BarButtonItem()
        Me.mnTKQuaTang = New DevExpress.XtraBars.BarButtonItem()
        Me.mnTKXeGiaoHang = New DevExpress.XtraBars.BarButtonItem()
        Me.barHoTroTuXa = New DevExpress.XtraBars.BarButtonItem()
        Me.barTaiLieuHuongDan = New DevExpress.XtraBars.BarButtonItem()
        Me.barGioiThieu = New DevExpress.XtraBars.BarButtonItem()
        Me.barThoat = New DevExpress.XtraBars.BarButtonItem()
        Me.mnLogo = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.lblUser = New DevExpress.XtraBars.BarButtonItem()
        Me.lblDonVi = New DevExpress.XtraBars.BarButtonItem()
        Me.lblLoaibq = New DevExpress.XtraBars.BarButtonItem()
        Me.lblsongay = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.cobSkinItem = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemPopupContainerEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit()
        Me.RepositoryItemColorEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.XtraTabbedMdiManager1 = New DevExpress.XtraTabbedMdi.XtraTabbedMdiManager(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.mnTKHangKhuyenMai = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuHeThong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuDanhMuc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuThongKe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cobSkinItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemColorEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.AllowCustomization = False
        Me.BarManager.AllowMoveBarOnToolbar = False
        Me.BarManager.AllowQuickCustomization = False
        Me.BarManager.AllowShowToolbarsPopup = False
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Toolbar, Me.Bar3})
        Me.BarManager.DockControls.Add(Me.barDockControlTop)
        Me.BarManager.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager.DockControls.Add(Me.barDockControlRight)
        Me.BarManager.DockWindowTabFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barHethong, Me.mnCaiDatThamSo, Me.mnNhatKy, Me.mnMoKetNoi, Me.mnBanQuyen, Me.mnSaoLuu, Me.mnPhucHoi, Me.mnThoat, Me.barDanhmuc, Me.mnNhanVien, Me.mnKhachHang, Me.mnXetai, Me.mnLoai, Me.mnMatHang, Me.barBanRa, Me.barThongKe, Me.mnTKBanRa, Me.mnTKQuaTang, Me.mnTKXeGiaoHang, Me.barHoTroTuXa, Me.barTaiLieuHuongDan, Me.barGioiThieu, Me.barThoat, Me.mnLogo, Me.lblUser, Me.lblDonVi, Me.lblLoaibq, Me.lblsongay, Me.mnTKHangKhuyenMai})
        Me.BarManager.MaxItemId = 228
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cobSkinItem, Me.RepositoryItemComboBox1, Me.RepositoryItemPopupContainerEdit1, Me.RepositoryItemColorEdit1, Me.RepositoryItemTextEdit1, Me.RepositoryItemTextEdit2, Me.RepositoryItemTextEdit3, Me.RepositoryItemDateEdit1, Me.RepositoryItemDateEdit2})
        Me.BarManager.StatusBar = Me.Bar3
        '
        'Toolbar
        '
        Me.Toolbar.BarAppearance.Disabled.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar.BarAppearance.Disabled.Options.UseFont = True
        Me.Toolbar.BarAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar.BarAppearance.Hovered.Options.UseFont = True
        Me.Toolbar.BarAppearance.Normal.BackColor = System.Drawing.Color.Red
        Me.Toolbar.BarAppearance.Normal.BackColor2 = System.Drawing.Color.Red
        Me.Toolbar.BarAppearance.Normal.BorderColor = System.Drawing.Color.Red
        Me.Toolbar.BarAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar.BarAppearance.Normal.Options.UseBackColor = True
        Me.Toolbar.BarAppearance.Normal.Options.UseBorderColor = True
        Me.Toolbar.BarAppearance.Normal.Options.UseFont = True
        Me.Toolbar.BarAppearance.Pressed.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar.BarAppearance.Pressed.Options.UseFont = True
        Me.Toolbar.BarName = "Tools"
        Me.Toolbar.DockCol = 0
        Me.Toolbar.DockRow = 0
        Me.Toolbar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Toolbar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barHethong, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barDanhmuc, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barBanRa, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barThongKe, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barHoTroTuXa, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barTaiLieuHuongDan, "", True, True, False, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barGioiThieu, "", True, True, False, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barThoat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.mnLogo)})
        Me.Toolbar.OptionsBar.DisableClose = True
        Me.Toolbar.OptionsBar.DisableCustomization = True
        Me.Toolbar.OptionsBar.DrawDragBorder = False
        Me.Toolbar.OptionsBar.RotateWhenVertical = False
        Me.Toolbar.OptionsBar.UseWholeRow = True
        Me.Toolbar.Text = "Tools"
        '
        'barHethong
        '
        Me.barHethong.ActAsDropDown = True
        Me.barHethong.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.barHethong.Caption = "Hệ thống"
        Me.barHethong.DropDownControl = Me.MenuHeThong
        Me.barHethong.Glyph = CType(resources.GetObject("barHethong.Glyph"), System.Drawing.Image)
        Me.barHethong.Id = 223
        Me.barHethong.ItemAppearance.Disabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barHethong.ItemAppearance.Disabled.Options.UseFont = True
        Me.barHethong.ItemAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barHethong.ItemAppearance.Hovered.Options.UseFont = True
        Me.barHethong.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.barHethong.ItemAppearance.Normal.Options.UseFont = True
        Me.barHethong.ItemAppearance.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barHethong.ItemAppearance.Pressed.Options.UseFont = True
        Me.barHethong.Name = "barHethong"
        '
        'MenuHeThong
        '
        Me.MenuHeThong.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.mnCaiDatThamSo, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.mnNhatKy), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.mnMoKetNoi, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.mnBanQuyen, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.mnSaoLuu, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.mnPhucHoi, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.mnThoat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.MenuHeThong.Manager = Me.BarManager
        Me.MenuHeThong.MenuAppearance.AppearanceMenu.Disabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.MenuHeThong.MenuAppearance.AppearanceMenu.Disabled.Options.UseFont = True
        Me.MenuHeThong.MenuAppearance.AppearanceMenu.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.MenuHeThong.MenuAppearance.AppearanceMenu.Hovered.Options.UseFont = True
        Me.MenuHeThong.MenuAppearance.AppearanceMenu.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.MenuHeThong.MenuAppearance.AppearanceMenu.Normal.Options.UseFont = True
        Me.MenuHeThong.MenuAppearance.AppearanceMenu.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.MenuHeThong.MenuAppearance.AppearanceMenu.Pressed.Options.UseFont = True
        Me.MenuHeThong.Name = "MenuHeThong"
        '
        'mnCaiDatThamSo
        '
        Me.mnCaiDatThamSo.Caption = "Cài đặt tham số"
        Me.mnCaiDatThamSo.Glyph = CType(resources.GetObject("mnCaiDatThamSo.Glyph"), System.Drawing.Image)
        Me.mnCaiDatThamSo.Id = 10
        Me.mnCaiDatThamSo.LargeGlyph = CType(resources.GetObject("mnCaiDatThamSo.LargeGlyph"), System.Drawing.Image)
        Me.mnCaiDatThamSo.Name = "mnCaiDatThamSo"
        '
        'mnNhatKy
        '
        Me.mnNhatKy.Caption = "Nhật ký hệ thống"
        Me.mnNhatKy.Glyph = CType(resources.GetObject("mnNhatKy.Glyph"), System.Drawing.Image)
        Me.mnNhatKy.Id = 113
        Me.mnNhatKy.Name = "mnNhatKy"
        '
        'mnMoKetNoi
        '
        Me.mnMoKetNoi.Caption = "Mở kết nối dữ liệu"
        Me.mnMoKetNoi.Glyph = CType(resources.GetObject("mnMoKetNoi.Glyph"), System.Drawing.Image)
        Me.mnMoKetNoi.Id = 74
        Me.mnMoKetNoi.LargeGlyph = CType(resources.GetObject("mnMoKetNoi.LargeGlyph"), System.Drawing.Image)
        Me.mnMoKetNoi.Name = "mnMoKetNoi"
        '
        'mnBanQuyen
        '
        Me.mnBanQuyen.Caption = "Bản quyền phần mềm"
        Me.mnBanQuyen.Glyph = CType(resources.GetObject("mnBanQuyen.Glyph"), System.Drawing.Image)
        Me.mnBanQuyen.Id = 64
        Me.mnBanQuyen.Name = "mnBanQuyen"
        '
        'mnSaoLuu
        '
        Me.mnSaoLuu.Caption = "Sao lưu dữ liệu"
        Me.mnSaoLuu.Glyph = CType(resources.GetObject("mnSaoLuu.Glyph"), System.Drawing.Image)
        Me.mnSaoLuu.Id = 20
        Me.mnSaoLuu.LargeGlyph = CType(resources.GetObject("mnSaoLuu.LargeGlyph"), System.Drawing.Image)
        Me.mnSaoLuu.Name = "mnSaoLuu"
        '
        'mnPhucHoi
        '
        Me.mnPhucHoi.Caption = "Phục hồi dữ liệu"
        Me.mnPhucHoi.Glyph = CType(resources.GetObject("mnPhucHoi.Glyph"), System.Drawing.Image)
        Me.mnPhucHoi.Id = 21
        Me.mnPhucHoi.LargeGlyph = CType(resources.GetObject("mnPhucHoi.LargeGlyph"), System.Drawing.Image)
        Me.mnPhucHoi.Name = "mnPhucHoi"
        '
        'mnThoat
        '
        Me.mnThoat.Caption = "Thoát phần mềm"
        Me.mnThoat.Glyph = CType(resources.GetObject("mnThoat.Glyph"), System.Drawing.Image)
        Me.mnThoat.Id = 23
        Me.mnThoat.Name = "mnThoat"
        '
        'barDanhmuc
        '
        Me.barDanhmuc.ActAsDropDown = True
        Me.barDanhmuc.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.barDanhmuc.Caption = "Danh  mục"
        Me.barDanhmuc.DropDownControl = Me.MenuDanhMuc
        Me.barDanhmuc.Glyph = CType(resources.GetObject("barDanhmuc.Glyph"), System.Drawing.Image)
        Me.barDanhmuc.Id = 222
        Me.barDanhmuc.ItemAppearance.Disabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barDanhmuc.ItemAppearance.Disabled.Options.UseFont = True
        Me.barDanhmuc.ItemAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barDanhmuc.ItemAppearance.Hovered.Options.UseFont = True
        Me.barDanhmuc.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.barDanhmuc.ItemAppearance.Normal.Options.UseFont = True
        Me.barDanhmuc.ItemAppearance.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barDanhmuc.ItemAppearance.Pressed.Options.UseFont = True
        Me.barDanhmuc.Name = "barDanhmuc"
        '
        'MenuDanhMuc
        '
        Me.MenuDanhMuc.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.mnNhanVien, True), New DevExpress.XtraBars.LinkPersistInfo(Me.mnKhachHang), New DevExpress.XtraBars.LinkPersistInfo(Me.mnXetai), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.mnLoai, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.mnMatHang, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.MenuDanhMuc.Manager = Me.BarManager
        Me.MenuDanhMuc.MenuAppearance.AppearanceMenu.Disabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.MenuDanhMuc.MenuAppearance.AppearanceMenu.Disabled.Options.UseFont = True
        Me.MenuDanhMuc.MenuAppearance.AppearanceMenu.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.MenuDanhMuc.MenuAppearance.AppearanceMenu.Hovered.Options.UseFont = True
        Me.MenuDanhMuc.MenuAppearance.AppearanceMenu.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.MenuDanhMuc.MenuAppearance.AppearanceMenu.Normal.Options.UseFont = True
        Me.MenuDanhMuc.MenuAppearance.AppearanceMenu.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.MenuDanhMuc.MenuAppearance.AppearanceMenu.Pressed.Options.UseFont = True
        Me.MenuDanhMuc.Name = "MenuDanhMuc"
        '
        'mnNhanVien
        '
        Me.mnNhanVien.Caption = "Nhân viên"
        Me.mnNhanVien.Glyph = CType(resources.GetObject("mnNhanVien.Glyph"), System.Drawing.Image)
        Me.mnNhanVien.Id = 67
        Me.mnNhanVien.LargeGlyph = CType(resources.GetObject("mnNhanVien.LargeGlyph"), System.Drawing.Image)
        Me.mnNhanVien.Name = "mnNhanVien"
        '
        'mnKhachHang
        '
        Me.mnKhachHang.Caption = "Khách hàng"
        Me.mnKhachHang.Glyph = CType(resources.GetObject("mnKhachHang.Glyph"), System.Drawing.Image)
        Me.mnKhachHang.Id = 225
        Me.mnKhachHang.Name = "mnKhachHang"
        '
        'mnXetai
        '
        Me.mnXetai.Caption = "Xe tải"
        Me.mnXetai.Glyph = CType(resources.GetObject("mnXetai.Glyph"), System.Drawing.Image)
        Me.mnXetai.Id = 226
        Me.mnXetai.Name = "mnXetai"
        '
        'mnLoai
        '
        Me.mnLoai.Caption = "Loại hàng hóa"
        Me.mnLoai.Glyph = CType(resources.GetObject("mnLoai.Glyph"), System.Drawing.Image)
        Me.mnLoai.Id = 28
        Me.mnLoai.Name = "mnLoai"
        '
        'mnMatHang
        '
        Me.mnMatHang.Caption = "Hàng hóa"
        Me.mnMatHang.Glyph = CType(resources.GetObject("mnMatHang.Glyph"), System.Drawing.Image)
        Me.mnMatHang.Id = 29
        Me.mnMatHang.Name = "mnMatHang"
        '
        'barBanRa
        '
        Me.barBanRa.Caption = "Bán hàng"
        Me.barBanRa.Glyph = CType(resources.GetObject("barBanRa.Glyph"), System.Drawing.Image)
        Me.barBanRa.Id = 165
        Me.barBanRa.ItemAppearance.Disabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barBanRa.ItemAppearance.Disabled.Options.UseFont = True
        Me.barBanRa.ItemAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barBanRa.ItemAppearance.Hovered.Options.UseFont = True
        Me.barBanRa.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.barBanRa.ItemAppearance.Normal.Options.UseFont = True
        Me.barBanRa.ItemAppearance.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barBanRa.ItemAppearance.Pressed.Options.UseFont = True
        Me.barBanRa.Name = "barBanRa"
        '
        'barThongKe
        '
        Me.barThongKe.ActAsDropDown = True
        Me.barThongKe.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.barThongKe.Caption = "Thống kê"
        Me.barThongKe.DropDownControl = Me.MenuThongKe
        Me.barThongKe.Glyph = CType(resources.GetObject("barThongKe.Glyph"), System.Drawing.Image)
        Me.barThongKe.Id = 170
        Me.barThongKe.ItemAppearance.Disabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barThongKe.ItemAppearance.Disabled.Options.UseFont = True
        Me.barThongKe.ItemAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barThongKe.ItemAppearance.Hovered.Options.UseFont = True
        Me.barThongKe.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.barThongKe.ItemAppearance.Normal.Options.UseFont = True
        Me.barThongKe.ItemAppearance.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barThongKe.ItemAppearance.Pressed.Options.UseFont = True
        Me.barThongKe.Name = "barThongKe"
        '
        'MenuThongKe
        '
        Me.MenuThongKe.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.mnTKBanRa), New DevExpress.XtraBars.LinkPersistInfo(Me.mnTKQuaTang), New DevExpress.XtraBars.LinkPersistInfo(Me.mnTKHangKhuyenMai), New DevExpress.XtraBars.LinkPersistInfo(Me.mnTKXeGiaoHang)})
        Me.MenuThongKe.Manager = Me.BarManager
        Me.MenuThongKe.MenuAppearance.AppearanceMenu.Disabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.MenuThongKe.MenuAppearance.AppearanceMenu.Disabled.Options.UseFont = True
        Me.MenuThongKe.MenuAppearance.AppearanceMenu.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.MenuThongKe.MenuAppearance.AppearanceMenu.Hovered.Options.UseFont = True
        Me.MenuThongKe.MenuAppearance.AppearanceMenu.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.MenuThongKe.MenuAppearance.AppearanceMenu.Normal.Options.UseFont = True
        Me.MenuThongKe.MenuAppearance.AppearanceMenu.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.MenuThongKe.MenuAppearance.AppearanceMenu.Pressed.Options.UseFont = True
        Me.MenuThongKe.Name = "MenuThongKe"
        '
        'mnTKBanRa
        '
        Me.mnTKBanRa.Caption = "Thông kê bán ra"
        Me.mnTKBanRa.Glyph = CType(resources.GetObject("mnTKBanRa.Glyph"), System.Drawing.Image)
        Me.mnTKBanRa.Id = 220
        Me.mnTKBanRa.Name = "mnTKBanRa"
        '
        'mnTKQuaTang
        '
        Me.mnTKQuaTang.Caption = "Thông kê khách hàng nhận quà"
        Me.mnTKQuaTang.Glyph = CType(resources.GetObject("mnTKQuaTang.Glyph"), System.Drawing.Image)
        Me.mnTKQuaTang.Id = 221
        Me.mnTKQuaTang.Name = "mnTKQuaTang"
        '
        'mnTKXeGiaoHang
        '
        Me.mnTKXeGiaoHang.Caption = "Thống kê xe giao hàng"
        Me.mnTKXeGiaoHang.Glyph = CType(resources.GetObject("mnTKXeGiaoHang.Glyph"), System.Drawing.Image)
        Me.mnTKXeGiaoHang.Id = 224
        Me.mnTKXeGiaoHang.Name = "mnTKXeGiaoHang"
        '
        'barHoTroTuXa
        '
        Me.barHoTroTuXa.Caption = "Hỗ trợ từ xa"
        Me.barHoTroTuXa.Glyph = CType(resources.GetObject("barHoTroTuXa.Glyph"), System.Drawing.Image)
        Me.barHoTroTuXa.Id = 1
        Me.barHoTroTuXa.ItemAppearance.Disabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barHoTroTuXa.ItemAppearance.Disabled.Options.UseFont = True
        Me.barHoTroTuXa.ItemAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barHoTroTuXa.ItemAppearance.Hovered.Options.UseFont = True
        Me.barHoTroTuXa.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.barHoTroTuXa.ItemAppearance.Normal.Options.UseFont = True
        Me.barHoTroTuXa.ItemAppearance.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barHoTroTuXa.ItemAppearance.Pressed.Options.UseFont = True
        Me.barHoTroTuXa.Name = "barHoTroTuXa"
        '
        'barTaiLieuHuongDan
        '
        Me.barTaiLieuHuongDan.ActAsDropDown = True
        Me.barTaiLieuHuongDan.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.barTaiLieuHuongDan.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.barTaiLieuHuongDan.Caption = "Tài liêu hướng dẫn"
        Me.barTaiLieuHuongDan.Glyph = CType(resources.GetObject("barTaiLieuHuongDan.Glyph"), System.Drawing.Image)
        Me.barTaiLieuHuongDan.Id = 66
        Me.barTaiLieuHuongDan.ItemAppearance.Disabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barTaiLieuHuongDan.ItemAppearance.Disabled.Options.UseFont = True
        Me.barTaiLieuHuongDan.ItemAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barTaiLieuHuongDan.ItemAppearance.Hovered.Options.UseFont = True
        Me.barTaiLieuHuongDan.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.barTaiLieuHuongDan.ItemAppearance.Normal.Options.UseFont = True
        Me.barTaiLieuHuongDan.ItemAppearance.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barTaiLieuHuongDan.ItemAppearance.Pressed.Options.UseFont = True
        Me.barTaiLieuHuongDan.Name = "barTaiLieuHuongDan"
        '
        'barGioiThieu
        '
        Me.barGioiThieu.Caption = "Giới thiệu"
        Me.barGioiThieu.Glyph = CType(resources.GetObject("barGioiThieu.Glyph"), System.Drawing.Image)
        Me.barGioiThieu.Id = 161
        Me.barGioiThieu.ItemAppearance.Disabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barGioiThieu.ItemAppearance.Disabled.Options.UseFont = True
        Me.barGioiThieu.ItemAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barGioiThieu.ItemAppearance.Hovered.Options.UseFont = True
        Me.barGioiThieu.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.barGioiThieu.ItemAppearance.Normal.Options.UseFont = True
        Me.barGioiThieu.ItemAppearance.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barGioiThieu.ItemAppearance.Pressed.Options.UseFont = True
        Me.barGioiThieu.Name = "barGioiThieu"
        '
        'barThoat
        '
        Me.barThoat.Caption = "Thoát"
        Me.barThoat.Glyph = CType(resources.GetObject("barThoat.Glyph"), System.Drawing.Image)
        Me.barThoat.Id = 164
        Me.barThoat.ItemAppearance.Disabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barThoat.ItemAppearance.Disabled.Options.UseFont = True
        Me.barThoat.ItemAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barThoat.ItemAppearance.Hovered.Options.UseFont = True
        Me.barThoat.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.barThoat.ItemAppearance.Normal.Options.UseFont = True
        Me.barThoat.ItemAppearance.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barThoat.ItemAppearance.Pressed.Options.UseFont = True
        Me.barThoat.Name = "barThoat"
        '
        'mnLogo
        '
        Me.mnLogo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.mnLogo.Caption = "Công ty Sao Mai"
        Me.mnLogo.Glyph = CType(resources.GetObject("mnLogo.Glyph"), System.Drawing.Image)
        Me.mnLogo.Id = 9
        Me.mnLogo.Name = "mnLogo"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.FloatLocation = New System.Drawing.Point(1362, 500)
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblUser, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblDonVi, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblLoaibq, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblsongay, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawBorder = False
        Me.Bar3.OptionsBar.RotateWhenVertical = False
        Me.Bar3.Text = "Status bar"
        '
        'lblUser
        '
        Me.lblUser.Caption = "User"
        Me.lblUser.Glyph = CType(resources.GetObject("lblUser.Glyph"), System.Drawing.Image)
        Me.lblUser.Id = 60
        Me.lblUser.LargeGlyph = CType(resources.GetObject("lblUser.LargeGlyph"), System.Drawing.Image)
        Me.lblUser.Name = "lblUser"
        '
        'lblDonVi
        '
        Me.lblDonVi.Caption = "Đơn vị"
        Me.lblDonVi.Glyph = CType(resources.GetObject("lblDonVi.Glyph"), System.Drawing.Image)
        Me.lblDonVi.Id = 63
        Me.lblDonVi.LargeGlyph = CType(resources.GetObject("lblDonVi.LargeGlyph"), System.Drawing.Image)
        Me.lblDonVi.Name = "lblDonVi"
        '
        'lblLoaibq
        '
        Me.lblLoaibq.Caption = "Loại bản quyền"
        Me.lblLoaibq.Glyph = CType(resources.GetObject("lblLoaibq.Glyph"), System.Drawing.Image)
        Me.lblLoaibq.Id = 62
        Me.lblLoaibq.LargeGlyph = CType(resources.GetObject("lblLoaibq.LargeGlyph"), System.Drawing.Image)
        Me.lblLoaibq.Name = "lblLoaibq"
        '
        'lblsongay
        '
        Me.lblsongay.Caption = "Số ngày còn lại"
        Me.lblsongay.Glyph = CType(resources.GetObject("lblsongay.Glyph"), System.Drawing.Image)
        Me.lblsongay.Id = 81
        Me.lblsongay.ItemAppearance.Disabled.ForeColor = System.Drawing.Color.White
        Me.lblsongay.ItemAppearance.Disabled.Options.UseForeColor = True
        Me.lblsongay.ItemAppearance.Hovered.ForeColor = System.Drawing.Color.White
        Me.lblsongay.ItemAppearance.Hovered.Options.UseForeColor = True
        Me.lblsongay.ItemAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.lblsongay.ItemAppearance.Normal.Options.UseForeColor = True
        Me.lblsongay.ItemAppearance.Pressed.ForeColor = System.Drawing.Color.White
        Me.lblsongay.ItemAppearance.Pressed.Options.UseForeColor = True
        Me.lblsongay.Name = "lblsongay"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1370, 47)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 722)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1370, 27)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 47)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 675)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1370, 47)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 675)
        '
        'cobSkinItem
        '
        Me.cobSkinItem.AutoHeight = False
        Me.cobSkinItem.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cobSkinItem.Name = "cobSkinItem"
        Me.cobSkinItem.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        Me.RepositoryItemComboBox1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'RepositoryItemPopupContainerEdit1
        '
        Me.RepositoryItemPopupContainerEdit1.AutoHeight = False
        Me.RepositoryItemPopupContainerEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemPopupContainerEdit1.Name = "RepositoryItemPopupContainerEdit1"
        '
        'RepositoryItemColorEdit1
        '
        Me.RepositoryItemColorEdit1.AutoHeight = False
        Me.RepositoryItemColorEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemColorEdit1.Name = "RepositoryItemColorEdit1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'RepositoryItemTextEdit3
        '
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        '
        'XtraTabbedMdiManager1
        '
        Me.XtraTabbedMdiManager1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabbedMdiManager1.Appearance.Options.UseFont = True
        Me.XtraTabbedMdiManager1.AppearancePage.Header.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabbedMdiManager1.AppearancePage.Header.Options.UseFont = True
        Me.XtraTabbedMdiManager1.AppearancePage.HeaderActive.BackColor = System.Drawing.Color.Red
        Me.XtraTabbedMdiManager1.AppearancePage.HeaderActive.BackColor2 = System.Drawing.Color.Red
        Me.XtraTabbedMdiManager1.AppearancePage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabbedMdiManager1.AppearancePage.HeaderActive.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.XtraTabbedMdiManager1.AppearancePage.HeaderActive.Options.UseBackColor = True
        Me.XtraTabbedMdiManager1.AppearancePage.HeaderActive.Options.UseFont = True
        Me.XtraTabbedMdiManager1.AppearancePage.HeaderActive.Options.UseForeColor = True
        Me.XtraTabbedMdiManager1.AppearancePage.HeaderDisabled.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabbedMdiManager1.AppearancePage.HeaderDisabled.Options.UseFont = True
        Me.XtraTabbedMdiManager1.AppearancePage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabbedMdiManager1.AppearancePage.HeaderHotTracked.Options.UseFont = True
        Me.XtraTabbedMdiManager1.AppearancePage.PageClient.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabbedMdiManager1.AppearancePage.PageClient.Options.UseFont = True
        Me.XtraTabbedMdiManager1.MdiParent = Nothing
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'mnTKHangKhuyenMai
        '
        Me.mnTKHangKhuyenMai.Caption = "Thống kê hàng khuyến mãi"
        Me.mnTKHangKhuyenMai.Glyph = CType(resources.GetObject("mnTKHangKhuyenMai.Glyph"), System.Drawing.Image)
        Me.mnTKHangKhuyenMai.Id = 227
        Me.mnTKHangKhuyenMai.Name = "mnTKHangKhuyenMai"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1370, 749)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmMain"
        Me.Text = "Beer agent - Đại lý Bia"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuHeThong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuDanhMuc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuThongKe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cobSkinItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemColorEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents Toolbar As DevExpress.XtraBars.Bar
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents mnLogo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuHeThong As DevExpress.XtraBars.PopupMenu
    Friend WithEvents mnCaiDatThamSo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnSaoLuu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnPhucHoi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnThoat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuDanhMuc As DevExpress.XtraBars.PopupMenu
    Friend WithEvents mnLoai As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnMatHang As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barHoTroTuXa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cobSkinItem As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents lblUser As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblLoaibq As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblDonVi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnBanQuyen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents XtraTabbedMdiManager1 As DevExpress.XtraTabbedMdi.XtraTabbedMdiManager
    Friend WithEvents barTaiLieuHuongDan As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnNhanVien As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents mnMoKetNoi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblsongay As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnNhatKy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemPopupContainerEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemColorEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemDateEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents barGioiThieu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barThoat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barBanRa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barThongKe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuThongKe As DevExpress.XtraBars.PopupMenu
    Friend WithEvents mnTKBanRa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnTKQuaTang As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barHethong As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDanhmuc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnTKXeGiaoHang As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnKhachHang As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnXetai As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnTKHangKhuyenMai As DevExpress.XtraBars.BarButtonItem
End Class
