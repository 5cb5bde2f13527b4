<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCauHinhKetNoi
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
        Me.txtMayChu = New DevExpress.XtraEditors.TextEdit()
        Me.txtCSDL = New DevExpress.XtraEditors.TextEdit()
        Me.txtTaiKhoan = New DevExpress.XtraEditors.TextEdit()
        Me.txtMatKhau = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblMayChu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblCSDL = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblTaiKhoan = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblMatKhau = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdLuu = New System.Windows.Forms.Button()
        Me.cmdDongLai = New System.Windows.Forms.Button()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtMayChu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCSDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaiKhoan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMatKhau.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMayChu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCSDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTaiKhoan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMatKhau, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtMayChu)
        Me.LayoutControl1.Controls.Add(Me.txtCSDL)
        Me.LayoutControl1.Controls.Add(Me.txtTaiKhoan)
        Me.LayoutControl1.Controls.Add(Me.txtMatKhau)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControl1.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(516, 114)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtMayChu
        '
        Me.txtMayChu.Location = New System.Drawing.Point(138, 5)
        Me.txtMayChu.Name = "txtMayChu"
        Me.txtMayChu.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMayChu.Properties.Appearance.Options.UseFont = True
        Me.txtMayChu.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMayChu.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtMayChu.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMayChu.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtMayChu.Properties.MaxLength = 100
        Me.txtMayChu.Size = New System.Drawing.Size(367, 22)
        Me.txtMayChu.StyleController = Me.LayoutControl1
        Me.txtMayChu.TabIndex = 1
        '
        'txtCSDL
        '
        Me.txtCSDL.Location = New System.Drawing.Point(138, 31)
        Me.txtCSDL.Name = "txtCSDL"
        Me.txtCSDL.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtCSDL.Properties.Appearance.Options.UseFont = True
        Me.txtCSDL.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtCSDL.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtCSDL.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtCSDL.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtCSDL.Properties.MaxLength = 100
        Me.txtCSDL.Size = New System.Drawing.Size(367, 22)
        Me.txtCSDL.StyleController = Me.LayoutControl1
        Me.txtCSDL.TabIndex = 2
        '
        'txtTaiKhoan
        '
        Me.txtTaiKhoan.Location = New System.Drawing.Point(138, 57)
        Me.txtTaiKhoan.Name = "txtTaiKhoan"
        Me.txtTaiKhoan.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTaiKhoan.Properties.Appearance.Options.UseFont = True
        Me.txtTaiKhoan.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTaiKhoan.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtTaiKhoan.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTaiKhoan.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtTaiKhoan.Properties.MaxLength = 100
        Me.txtTaiKhoan.Size = New System.Drawing.Size(367, 22)
        Me.txtTaiKhoan.StyleController = Me.LayoutControl1
        Me.txtTaiKhoan.TabIndex = 3
        '
        'txtMatKhau
        '
        Me.txtMatKhau.Location = New System.Drawing.Point(138, 83)
        Me.txtMatKhau.Name = "txtMatKhau"
        Me.txtMatKhau.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMatKhau.Properties.Appearance.Options.UseFont = True
        Me.txtMatKhau.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMatKhau.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtMatKhau.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMatKhau.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtMatKhau.Properties.MaxLength = 100
        Me.txtMatKhau.Properties.UseSystemPasswordChar = True
        Me.txtMatKhau.Size = New System.Drawing.Size(367, 22)
        Me.txtMatKhau.StyleController = Me.LayoutControl1
        Me.txtMatKhau.TabIndex = 4
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblMayChu, Me.lblCSDL, Me.lblTaiKhoan, Me.lblMatKhau})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.Root.Size = New System.Drawing.Size(516, 114)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'lblMayChu
        '
        Me.lblMayChu.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblMayChu.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblMayChu.AppearanceItemCaption.Options.UseFont = True
        Me.lblMayChu.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblMayChu.Control = Me.txtMayChu
        Me.lblMayChu.CustomizationFormText = "Máy chủ:"
        Me.lblMayChu.Location = New System.Drawing.Point(0, 0)
        Me.lblMayChu.Name = "lblMayChu"
        Me.lblMayChu.Size = New System.Drawing.Size(510, 26)
        Me.lblMayChu.Text = "Máy chủ:"
        Me.lblMayChu.TextSize = New System.Drawing.Size(130, 16)
        '
        'lblCSDL
        '
        Me.lblCSDL.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblCSDL.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblCSDL.AppearanceItemCaption.Options.UseFont = True
        Me.lblCSDL.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblCSDL.Control = Me.txtCSDL
        Me.lblCSDL.CustomizationFormText = "Cơ sở dữ liệu:"
        Me.lblCSDL.Location = New System.Drawing.Point(0, 26)
        Me.lblCSDL.Name = "lblCSDL"
        Me.lblCSDL.Size = New System.Drawing.Size(510, 26)
        Me.lblCSDL.Text = "Cơ sở dữ liệu:"
        Me.lblCSDL.TextSize = New System.Drawing.Size(130, 16)
        '
        'lblTaiKhoan
        '
        Me.lblTaiKhoan.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblTaiKhoan.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblTaiKhoan.AppearanceItemCaption.Options.UseFont = True
        Me.lblTaiKhoan.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblTaiKhoan.Control = Me.txtTaiKhoan
        Me.lblTaiKhoan.CustomizationFormText = "Tài khoản:"
        Me.lblTaiKhoan.Location = New System.Drawing.Point(0, 52)
        Me.lblTaiKhoan.Name = "lblTaiKhoan"
        Me.lblTaiKhoan.Size = New System.Drawing.Size(510, 26)
        Me.lblTaiKhoan.Text = "Tài khoản:"
        Me.lblTaiKhoan.TextSize = New System.Drawing.Size(130, 16)
        '
        'lblMatKhau
        '
        Me.lblMatKhau.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblMatKhau.AppearanceItemCaption.Options.UseFont = True
        Me.lblMatKhau.Control = Me.txtMatKhau
        Me.lblMatKhau.CustomizationFormText = "Mật khẩu:"
        Me.lblMatKhau.Location = New System.Drawing.Point(0, 78)
        Me.lblMatKhau.Name = "lblMatKhau"
        Me.lblMatKhau.Size = New System.Drawing.Size(510, 26)
        Me.lblMatKhau.Text = "Mật khẩu:"
        Me.lblMatKhau.TextSize = New System.Drawing.Size(130, 16)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.cmdDongLai)
        Me.PanelControl1.Controls.Add(Me.cmdLuu)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 118)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(520, 47)
        Me.PanelControl1.TabIndex = 1
        '
        'cmdLuu
        '
        Me.cmdLuu.AutoSize = True
        Me.cmdLuu.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdLuu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdLuu.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdLuu.Location = New System.Drawing.Point(4, 7)
        Me.cmdLuu.Name = "cmdLuu"
        Me.cmdLuu.Size = New System.Drawing.Size(58, 27)
        Me.cmdLuu.TabIndex = 5
        Me.cmdLuu.Text = "Lưu"
        Me.cmdLuu.UseVisualStyleBackColor = True
        '
        'cmdDongLai
        '
        Me.cmdDongLai.AutoSize = True
        Me.cmdDongLai.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdDongLai.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDongLai.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdDongLai.Location = New System.Drawing.Point(64, 7)
        Me.cmdDongLai.Name = "cmdDongLai"
        Me.cmdDongLai.Size = New System.Drawing.Size(83, 27)
        Me.cmdDongLai.TabIndex = 6
        Me.cmdDongLai.Text = "Đóng lại"
        Me.cmdDongLai.UseVisualStyleBackColor = True
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LayoutControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(520, 118)
        Me.PanelControl2.TabIndex = 0
        '
        'frmCauHinhKetNoi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 165)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCauHinhKetNoi"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cấu hình kết nối dữ liệu"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtMayChu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCSDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaiKhoan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMatKhau.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMayChu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCSDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTaiKhoan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMatKhau, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtMayChu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCSDL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTaiKhoan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMatKhau As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblMayChu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblCSDL As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblTaiKhoan As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblMatKhau As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdLuu As System.Windows.Forms.Button
    Friend WithEvents cmdDongLai As System.Windows.Forms.Button
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
End Class
