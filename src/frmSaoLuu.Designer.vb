<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSaoLuu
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
        Me.txtThuMuc = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblThuMuc = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdChonThuMuc = New System.Windows.Forms.Button()
        Me.cmdSaoLuu = New System.Windows.Forms.Button()
        Me.cmdDongLai = New System.Windows.Forms.Button()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtThuMuc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblThuMuc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtThuMuc)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControl1.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(556, 36)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtThuMuc
        '
        Me.txtThuMuc.Location = New System.Drawing.Point(138, 5)
        Me.txtThuMuc.Name = "txtThuMuc"
        Me.txtThuMuc.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtThuMuc.Properties.Appearance.Options.UseFont = True
        Me.txtThuMuc.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtThuMuc.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtThuMuc.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtThuMuc.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtThuMuc.Properties.MaxLength = 255
        Me.txtThuMuc.Size = New System.Drawing.Size(407, 22)
        Me.txtThuMuc.StyleController = Me.LayoutControl1
        Me.txtThuMuc.TabIndex = 1
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblThuMuc})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.Root.Size = New System.Drawing.Size(556, 36)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'lblThuMuc
        '
        Me.lblThuMuc.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblThuMuc.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.lblThuMuc.AppearanceItemCaption.Options.UseFont = True
        Me.lblThuMuc.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblThuMuc.Control = Me.txtThuMuc
        Me.lblThuMuc.CustomizationFormText = "Thư mục sao lưu:"
        Me.lblThuMuc.Location = New System.Drawing.Point(0, 0)
        Me.lblThuMuc.Name = "lblThuMuc"
        Me.lblThuMuc.Size = New System.Drawing.Size(550, 26)
        Me.lblThuMuc.Text = "Thư mục sao lưu:"
        Me.lblThuMuc.TextSize = New System.Drawing.Size(130, 16)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.cmdDongLai)
        Me.PanelControl1.Controls.Add(Me.cmdSaoLuu)
        Me.PanelControl1.Controls.Add(Me.cmdChonThuMuc)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 40)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(560, 47)
        Me.PanelControl1.TabIndex = 1
        '
        'cmdChonThuMuc
        '
        Me.cmdChonThuMuc.AutoSize = True
        Me.cmdChonThuMuc.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdChonThuMuc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdChonThuMuc.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdChonThuMuc.Location = New System.Drawing.Point(4, 7)
        Me.cmdChonThuMuc.Name = "cmdChonThuMuc"
        Me.cmdChonThuMuc.Size = New System.Drawing.Size(115, 27)
        Me.cmdChonThuMuc.TabIndex = 2
        Me.cmdChonThuMuc.Text = "Chọn thư mục"
        Me.cmdChonThuMuc.UseVisualStyleBackColor = True
        '
        'cmdSaoLuu
        '
        Me.cmdSaoLuu.AutoSize = True
        Me.cmdSaoLuu.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdSaoLuu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSaoLuu.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdSaoLuu.Location = New System.Drawing.Point(121, 7)
        Me.cmdSaoLuu.Name = "cmdSaoLuu"
        Me.cmdSaoLuu.Size = New System.Drawing.Size(75, 27)
        Me.cmdSaoLuu.TabIndex = 3
        Me.cmdSaoLuu.Text = "Sao lưu"
        Me.cmdSaoLuu.UseVisualStyleBackColor = True
        '
        'cmdDongLai
        '
        Me.cmdDongLai.AutoSize = True
        Me.cmdDongLai.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdDongLai.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDongLai.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdDongLai.Location = New System.Drawing.Point(198, 7)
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
        'frmSaoLuu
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
        Me.Name = "frmSaoLuu"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sao lưu dữ liệu"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtThuMuc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblThuMuc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtThuMuc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblThuMuc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdChonThuMuc As System.Windows.Forms.Button
    Friend WithEvents cmdSaoLuu As System.Windows.Forms.Button
    Friend WithEvents cmdDongLai As System.Windows.Forms.Button
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
End Class
