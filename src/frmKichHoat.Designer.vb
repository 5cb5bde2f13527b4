<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKichHoat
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
        Me.txtMaMay = New DevExpress.XtraEditors.TextEdit()
        Me.txtTinhTrang = New DevExpress.XtraEditors.TextEdit()
        Me.txtSoBanQuyen = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblMaMay = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblTinhTrang = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblSoBanQuyen = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdDangKy = New System.Windows.Forms.Button()
        Me.cmdDongLai = New System.Windows.Forms.Button()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtMaMay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTinhTrang.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSoBanQuyen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMaMay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTinhTrang, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSoBanQuyen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtMaMay)
        Me.LayoutControl1.Controls.Add(Me.txtTinhTrang)
        Me.LayoutControl1.Controls.Add(Me.txtSoBanQuyen)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControl1.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(516, 88)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtMaMay
        '
        Me.txtMaMay.Enabled = False
        Me.txtMaMay.Location = New System.Drawing.Point(138, 5)
        Me.txtMaMay.Name = "txtMaMay"
        Me.txtMaMay.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMaMay.Properties.Appearance.Options.UseFont = True
        Me.txtMaMay.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMaMay.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtMaMay.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtMaMay.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtMaMay.Size = New System.Drawing.Size(367, 22)
        Me.txtMaMay.StyleController = Me.LayoutControl1
        Me.txtMaMay.TabIndex = 1
        '
        'txtTinhTrang
        '
        Me.txtTinhTrang.Enabled = False
        Me.txtTinhTrang.Location = New System.Drawing.Point(138, 31)
        Me.txtTinhTrang.Name = "txtTinhTrang"
        Me.txtTinhTrang.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTinhTrang.Properties.Appearance.Options.UseFont = True
        Me.txtTinhTrang.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTinhTrang.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtTinhTrang.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTinhTrang.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtTinhTrang.Size = New System.Drawing.Size(367, 22)
        Me.txtTinhTrang.StyleController = Me.LayoutControl1
        Me.txtTinhTrang.TabIndex = 2
        '
        'txtSoBanQuyen
        '
        Me.txtSoBanQuyen.Location = New System.Drawing.Point(138, 57)
        Me.txtSoBanQuyen.Name = "txtSoBanQuyen"
        Me.txtSoBanQuyen.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtSoBanQuyen.Properties.Appearance.Options.UseFont = True
        Me.txtSoBanQuyen.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtSoBanQuyen.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtSoBanQuyen.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtSoBanQuyen.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtSoBanQuyen.Properties.MaxLength = 100
        Me.txtSoBanQuyen.Size = New System.Drawing.Size(367, 22)
        Me.txtSoBanQuyen.StyleController = Me.LayoutControl1
        Me.txtSoBanQuyen.TabIndex = 3
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblMaMay, Me.lblTinhTrang, Me.lblSoBanQuyen})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.Root.Size = New System.Drawing.Size(516, 88)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'lblMaMay
        '
        Me.lblMaMay.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblMaMay.AppearanceItemCaption.Options.UseFont = True
        Me.lblMaMay.Control = Me.txtMaMay
        Me.lblMaMay.CustomizationFormText = "Mã máy:"
        Me.lblMaMay.Location = New System.Drawing.Point(0, 0)
        Me.lblMaMay.Name = "lblMaMay"
        Me.lblMaMay.Size = New System.Drawing.Size(510, 26)
        Me.lblMaMay.Text = "Mã máy:"
        Me.lblMaMay.TextSize = New System.Drawing.Size(130, 16)
        '
        'lblTinhTrang
        '
        Me.lblTinhTrang.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblTinhTrang.AppearanceItemCaption.Options.UseFont = True
        Me.lblTinhTrang.Control = Me.txtTinhTrang
        Me.lblTinhTrang.CustomizationFormText = "Tình trạng:"
        Me.lblTinhTrang.Location = New System.Drawing.Point(0, 26)
        Me.lblTinhTrang.Name = "lblTinhTrang"
        Me.lblTinhTrang.Size = New System.Drawing.Size(510, 26)
        Me.lblTinhTrang.Text = "Tình trạng:"
        Me.lblTinhTrang.TextSize = New System.Drawing.Size(130, 16)
        '
        'lblSoBanQuyen
        '
        Me.lblSoBanQuyen.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblSoBanQuyen.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblSoBanQuyen.AppearanceItemCaption.Options.UseFont = True
        Me.lblSoBanQuyen.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblSoBanQuyen.Control = Me.txtSoBanQuyen
        Me.lblSoBanQuyen.CustomizationFormText = "Số bản quyền:"
        Me.lblSoBanQuyen.Location = New System.Drawing.Point(0, 52)
        Me.lblSoBanQuyen.Name = "lblSoBanQuyen"
        Me.lblSoBanQuyen.Size = New System.Drawing.Size(510, 26)
        Me.lblSoBanQuyen.Text = "Số bản quyền:"
        Me.lblSoBanQuyen.TextSize = New System.Drawing.Size(130, 16)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.cmdDongLai)
        Me.PanelControl1.Controls.Add(Me.cmdDangKy)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 92)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(520, 47)
        Me.PanelControl1.TabIndex = 1
        '
        'cmdDangKy
        '
        Me.cmdDangKy.AutoSize = True
        Me.cmdDangKy.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdDangKy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDangKy.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdDangKy.Location = New System.Drawing.Point(4, 7)
        Me.cmdDangKy.Name = "cmdDangKy"
        Me.cmdDangKy.Size = New System.Drawing.Size(80, 27)
        Me.cmdDangKy.TabIndex = 4
        Me.cmdDangKy.Text = "Đăng ký"
        Me.cmdDangKy.UseVisualStyleBackColor = True
        '
        'cmdDongLai
        '
        Me.cmdDongLai.AutoSize = True
        Me.cmdDongLai.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdDongLai.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDongLai.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdDongLai.Location = New System.Drawing.Point(86, 7)
        Me.cmdDongLai.Name = "cmdDongLai"
        Me.cmdDongLai.Size = New System.Drawing.Size(83, 27)
        Me.cmdDongLai.TabIndex = 5
        Me.cmdDongLai.Text = "Đóng lại"
        Me.cmdDongLai.UseVisualStyleBackColor = True
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LayoutControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(520, 92)
        Me.PanelControl2.TabIndex = 0
        '
        'frmKichHoat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 139)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKichHoat"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Đăng ký bản quyền phần mềm"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtMaMay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTinhTrang.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSoBanQuyen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMaMay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTinhTrang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSoBanQuyen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtMaMay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTinhTrang As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSoBanQuyen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblMaMay As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblTinhTrang As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblSoBanQuyen As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdDangKy As System.Windows.Forms.Button
    Friend WithEvents cmdDongLai As System.Windows.Forms.Button
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
End Class
