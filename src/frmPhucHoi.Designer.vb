<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPhucHoi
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
        Me.txtTapTin = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblTapTin = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdChonTapTin = New System.Windows.Forms.Button()
        Me.cmdPhucHoi = New System.Windows.Forms.Button()
        Me.cmdDongLai = New System.Windows.Forms.Button()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtTapTin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTapTin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtTapTin)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControl1.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(556, 36)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtTapTin
        '
        Me.txtTapTin.Location = New System.Drawing.Point(138, 5)
        Me.txtTapTin.Name = "txtTapTin"
        Me.txtTapTin.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTapTin.Properties.Appearance.Options.UseFont = True
        Me.txtTapTin.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTapTin.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtTapTin.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtTapTin.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtTapTin.Properties.MaxLength = 255
        Me.txtTapTin.Size = New System.Drawing.Size(407, 22)
        Me.txtTapTin.StyleController = Me.LayoutControl1
        Me.txtTapTin.TabIndex = 1
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblTapTin})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.Root.Size = New System.Drawing.Size(556, 36)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'lblTapTin
        '
        Me.lblTapTin.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblTapTin.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblTapTin.AppearanceItemCaption.Options.UseFont = True
        Me.lblTapTin.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblTapTin.Control = Me.txtTapTin
        Me.lblTapTin.CustomizationFormText = "Tập tin sao lưu:"
        Me.lblTapTin.Location = New System.Drawing.Point(0, 0)
        Me.lblTapTin.Name = "lblTapTin"
        Me.lblTapTin.Size = New System.Drawing.Size(550, 26)
        Me.lblTapTin.Text = "Tập tin sao lưu:"
        Me.lblTapTin.TextSize = New System.Drawing.Size(130, 16)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.cmdDongLai)
        Me.PanelControl1.Controls.Add(Me.cmdPhucHoi)
        Me.PanelControl1.Controls.Add(Me.cmdChonTapTin)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 40)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(560, 47)
        Me.PanelControl1.TabIndex = 1
        '
        'cmdChonTapTin
        '
        Me.cmdChonTapTin.AutoSize = True
        Me.cmdChonTapTin.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdChonTapTin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdChonTapTin.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdChonTapTin.Location = New System.Drawing.Point(4, 7)
        Me.cmdChonTapTin.Name = "cmdChonTapTin"
        Me.cmdChonTapTin.Size = New System.Drawing.Size(105, 27)
        Me.cmdChonTapTin.TabIndex = 2
        Me.cmdChonTapTin.Text = "Chọn tập tin"
        Me.cmdChonTapTin.UseVisualStyleBackColor = True
        '
        'cmdPhucHoi
        '
        Me.cmdPhucHoi.AutoSize = True
        Me.cmdPhucHoi.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdPhucHoi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPhucHoi.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdPhucHoi.Location = New System.Drawing.Point(111, 7)
        Me.cmdPhucHoi.Name = "cmdPhucHoi"
        Me.cmdPhucHoi.Size = New System.Drawing.Size(80, 27)
        Me.cmdPhucHoi.TabIndex = 3
        Me.cmdPhucHoi.Text = "Phục hồi"
        Me.cmdPhucHoi.UseVisualStyleBackColor = True
        '
        'cmdDongLai
        '
        Me.cmdDongLai.AutoSize = True
        Me.cmdDongLai.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdDongLai.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDongLai.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdDongLai.Location = New System.Drawing.Point(193, 7)
        Me.cmdDongLai.Name = "cmdDongLai"
        Me.cmdDongLai.Size = New System.Drawing.Size(83, 27)
        Me.cmdDongLai.TabIndex = 4
        Me.cmdDongLai.Text = "Đóng lại"
        Me.cmdDongLai.UseVisualStyleBackColor = True
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LayoutControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(560, 40)
        Me.PanelControl2.TabIndex = 0
        '
        'frmPhucHoi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 87)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPhucHoi"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Phục hồi dữ liệu"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtTapTin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTapTin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtTapTin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTapTin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdChonTapTin As System.Windows.Forms.Button
    Friend WithEvents cmdPhucHoi As System.Windows.Forms.Button
    Friend WithEvents cmdDongLai As System.Windows.Forms.Button
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
End Class
