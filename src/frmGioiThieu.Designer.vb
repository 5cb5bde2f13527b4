<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGioiThieu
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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtTenPhanMem = New DevExpress.XtraEditors.TextEdit()
        Me.txtPhienBan = New DevExpress.XtraEditors.TextEdit()
        Me.txtCapCho = New DevExpress.XtraEditors.TextEdit()
        Me.txtDiaChi = New DevExpress.XtraEditors.TextEdit()
        Me.txtDienThoai = New DevExpress.XtraEditors.TextEdit()
        Me.txtBanQuyen = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblTenPhanMem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblPhienBan = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblCapCho = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblDiaChi = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblDienThoai = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblBanQuyen = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdDongLai = New System.Windows.Forms.Button()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtTenPhanMem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhienBan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCapCho.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiaChi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDienThoai.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBanQuyen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTenPhanMem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPhienBan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCapCho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDiaChi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDienThoai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBanQuyen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtTenPhanMem)
        Me.LayoutControl1.Controls.Add(Me.txtPhienBan)
        Me.LayoutControl1.Controls.Add(Me.txtCapCho)
        Me.LayoutControl1.Controls.Add(Me.txtDiaChi)
        Me.LayoutControl1.Controls.Add(Me.txtDienThoai)
        Me.LayoutControl1.Controls.Add(Me.txtBanQuyen)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControl1.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(516, 166)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtTenPhanMem
        '
        Me.txtTenPhanMem.Enabled = False
        Me.txtTenPhanMem.Location = New System.Drawing.Point(138, 5)
        Me.txtTenPhanMem.Name = "txtTenPhanMem"
        Me.txtTenPhanMem.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTenPhanMem.Properties.Appearance.Options.UseFont = True
        Me.txtTenPhanMem.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTenPhanMem.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtTenPhanMem.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTenPhanMem.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtTenPhanMem.Size = New System.Drawing.Size(367, 22)
        Me.txtTenPhanMem.StyleController = Me.LayoutControl1
        Me.txtTenPhanMem.TabIndex = 1
        '
        'txtPhienBan
        '
        Me.txtPhienBan.Enabled = False
        Me.txtPhienBan.Location = New System.Drawing.Point(138, 31)
        Me.txtPhienBan.Name = "txtPhienBan"
        Me.txtPhienBan.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtPhienBan.Properties.Appearance.Options.UseFont = True
        Me.txtPhienBan.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtPhienBan.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtPhienBan.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtPhienBan.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtPhienBan.Size = New System.Drawing.Size(367, 22)
        Me.txtPhienBan.StyleController = Me.LayoutControl1
        Me.txtPhienBan.TabIndex = 2
        '
        'txtCapCho
        '
        Me.txtCapCho.Enabled = False
        Me.txtCapCho.Location = New System.Drawing.Point(138, 57)
        Me.txtCapCho.Name = "txtCapCho"
        Me.txtCapCho.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtCapCho.Properties.Appearance.Options.UseFont = True
        Me.txtCapCho.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtCapCho.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtCapCho.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtCapCho.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtCapCho.Size = New System.Drawing.Size(367, 22)
        Me.txtCapCho.StyleController = Me.LayoutControl1
        Me.txtCapCho.TabIndex = 3
        '
        'txtDiaChi
        '
        Me.txtDiaChi.Enabled = False
        Me.txtDiaChi.Location = New System.Drawing.Point(138, 83)
        Me.txtDiaChi.Name = "txtDiaChi"
        Me.txtDiaChi.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtDiaChi.Properties.Appearance.Options.UseFont = True
        Me.txtDiaChi.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtDiaChi.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDiaChi.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtDiaChi.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtDiaChi.Size = New System.Drawing.Size(367, 22)
        Me.txtDiaChi.StyleController = Me.LayoutControl1
        Me.txtDiaChi.TabIndex = 4
        '
        'txtDienThoai
        '
        Me.txtDienThoai.Enabled = False
        Me.txtDienThoai.Location = New System.Drawing.Point(138, 109)
        Me.txtDienThoai.Name = "txtDienThoai"
        Me.txtDienThoai.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtDienThoai.Properties.Appearance.Options.UseFont = True
        Me.txtDienThoai.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtDienThoai.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtDienThoai.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtDienThoai.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtDienThoai.Size = New System.Drawing.Size(367, 22)
        Me.txtDienThoai.StyleController = Me.LayoutControl1
        Me.txtDienThoai.TabIndex = 5
        '
        'txtBanQuyen
        '
        Me.txtBanQuyen.Enabled = False
        Me.txtBanQuyen.Location = New System.Drawing.Point(138, 135)
        Me.txtBanQuyen.Name = "txtBanQuyen"
        Me.txtBanQuyen.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtBanQuyen.Properties.Appearance.Options.UseFont = True
        Me.txtBanQuyen.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtBanQuyen.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtBanQuyen.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtBanQuyen.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtBanQuyen.Size = New System.Drawing.Size(367, 22)
        Me.txtBanQuyen.StyleController = Me.LayoutControl1
        Me.txtBanQuyen.TabIndex = 6
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblTenPhanMem, Me.lblPhienBan, Me.lblCapCho, Me.lblDiaChi, Me.lblDienThoai, Me.lblBanQuyen})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.Root.Size = New System.Drawing.Size(516, 166)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'lblTenPhanMem
        '
        Me.lblTenPhanMem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblTenPhanMem.AppearanceItemCaption.Options.UseFont = True
        Me.lblTenPhanMem.Control = Me.txtTenPhanMem
        Me.lblTenPhanMem.CustomizationFormText = "Phần mềm:"
        Me.lblTenPhanMem.Location = New System.Drawing.Point(0, 0)
        Me.lblTenPhanMem.Name = "lblTenPhanMem"
        Me.lblTenPhanMem.Size = New System.Drawing.Size(510, 26)
        Me.lblTenPhanMem.Text = "Phần mềm:"
        Me.lblTenPhanMem.TextSize = New System.Drawing.Size(130, 16)
        '
        'lblPhienBan
        '
        Me.lblPhienBan.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblPhienBan.AppearanceItemCaption.Options.UseFont = True
        Me.lblPhienBan.Control = Me.txtPhienBan
        Me.lblPhienBan.CustomizationFormText = "Phiên bản:"
        Me.lblPhienBan.Location = New System.Drawing.Point(0, 26)
        Me.lblPhienBan.Name = "lblPhienBan"
        Me.lblPhienBan.Size = New System.Drawing.Size(510, 26)
        Me.lblPhienBan.Text = "Phiên bản:"
        Me.lblPhienBan.TextSize = New System.Drawing.Size(130, 16)
        '
        'lblCapCho
        '
        Me.lblCapCho.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblCapCho.AppearanceItemCaption.Options.UseFont = True
        Me.lblCapCho.Control = Me.txtCapCho
        Me.lblCapCho.CustomizationFormText = "Cấp cho:"
        Me.lblCapCho.Location = New System.Drawing.Point(0, 52)
        Me.lblCapCho.Name = "lblCapCho"
        Me.lblCapCho.Size = New System.Drawing.Size(510, 26)
        Me.lblCapCho.Text = "Cấp cho:"
        Me.lblCapCho.TextSize = New System.Drawing.Size(130, 16)
        '
        'lblDiaChi
        '
        Me.lblDiaChi.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblDiaChi.AppearanceItemCaption.Options.UseFont = True
        Me.lblDiaChi.Control = Me.txtDiaChi
        Me.lblDiaChi.CustomizationFormText = "Địa chỉ:"
        Me.lblDiaChi.Location = New System.Drawing.Point(0, 78)
        Me.lblDiaChi.Name = "lblDiaChi"
        Me.lblDiaChi.Size = New System.Drawing.Size(510, 26)
        Me.lblDiaChi.Text = "Địa chỉ:"
        Me.lblDiaChi.TextSize = New System.Drawing.Size(130, 16)
        '
        'lblDienThoai
        '
        Me.lblDienThoai.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblDienThoai.AppearanceItemCaption.Options.UseFont = True
        Me.lblDienThoai.Control = Me.txtDienThoai
        Me.lblDienThoai.CustomizationFormText = "Điện thoại:"
        Me.lblDienThoai.Location = New System.Drawing.Point(0, 104)
        Me.lblDienThoai.Name = "lblDienThoai"
        Me.lblDienThoai.Size = New System.Drawing.Size(510, 26)
        Me.lblDienThoai.Text = "Điện thoại:"
        Me.lblDienThoai.TextSize = New System.Drawing.Size(130, 16)
        '
        'lblBanQuyen
        '
        Me.lblBanQuyen.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblBanQuyen.AppearanceItemCaption.Options.UseFont = True
        Me.lblBanQuyen.Control = Me.txtBanQuyen
        Me.lblBanQuyen.CustomizationFormText = "Bản quyền:"
        Me.lblBanQuyen.Location = New System.Drawing.Point(0, 130)
        Me.lblBanQuyen.Name = "lblBanQuyen"
        Me.lblBanQuyen.Size = New System.Drawing.Size(510, 26)
        Me.lblBanQuyen.Text = "Bản quyền:"
        Me.lblBanQuyen.TextSize = New System.Drawing.Size(130, 16)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.cmdDongLai)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 170)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(520, 47)
        Me.PanelControl1.TabIndex = 1
        '
        'cmdDongLai
        '
        Me.cmdDongLai.AutoSize = True
        Me.cmdDongLai.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdDongLai.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDongLai.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdDongLai.Location = New System.Drawing.Point(4, 7)
        Me.cmdDongLai.Name = "cmdDongLai"
        Me.cmdDongLai.Size = New System.Drawing.Size(83, 27)
        Me.cmdDongLai.TabIndex = 7
        Me.cmdDongLai.Text = "Đóng lại"
        Me.cmdDongLai.UseVisualStyleBackColor = True
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LayoutControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(520, 170)
        Me.PanelControl2.TabIndex = 0
        '
        'frmGioiThieu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 217)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGioiThieu"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Giới thiệu"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtTenPhanMem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhienBan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCapCho.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiaChi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDienThoai.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBanQuyen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTenPhanMem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPhienBan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCapCho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDiaChi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDienThoai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBanQuyen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtTenPhanMem As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPhienBan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCapCho As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDiaChi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDienThoai As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBanQuyen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTenPhanMem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblPhienBan As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblCapCho As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblDiaChi As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblDienThoai As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblBanQuyen As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdDongLai As System.Windows.Forms.Button
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
End Class
