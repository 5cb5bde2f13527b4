<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIn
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
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.HoaDon = New System.Windows.Forms.ToolStripButton()
        Me.UyNhiemChi = New System.Windows.Forms.ToolStripButton()
        Me.GiayNopTien = New System.Windows.Forms.ToolStripButton()
        Me.DocumentViewer1 = New DevExpress.XtraPrinting.Preview.DocumentViewer()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HoaDon, Me.UyNhiemChi, Me.GiayNopTien})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(884, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'HoaDon
        '
        Me.HoaDon.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.HoaDon.Name = "HoaDon"
        Me.HoaDon.Size = New System.Drawing.Size(60, 22)
        Me.HoaDon.Text = "Hoá đơn"
        '
        'UyNhiemChi
        '
        Me.UyNhiemChi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.UyNhiemChi.Name = "UyNhiemChi"
        Me.UyNhiemChi.Size = New System.Drawing.Size(85, 22)
        Me.UyNhiemChi.Text = "Uỷ nhiệm chi"
        '
        'GiayNopTien
        '
        Me.GiayNopTien.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.GiayNopTien.Name = "GiayNopTien"
        Me.GiayNopTien.Size = New System.Drawing.Size(85, 22)
        Me.GiayNopTien.Text = "Giấy nộp tiền"
        '
        'DocumentViewer1
        '
        Me.DocumentViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocumentViewer1.Location = New System.Drawing.Point(0, 25)
        Me.DocumentViewer1.Name = "DocumentViewer1"
        Me.DocumentViewer1.Size = New System.Drawing.Size(884, 536)
        Me.DocumentViewer1.TabIndex = 1
        '
        'frmIn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 561)
        Me.Controls.Add(Me.DocumentViewer1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frmIn"
        Me.Text = "Xem trước khi in"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents HoaDon As System.Windows.Forms.ToolStripButton
    Friend WithEvents UyNhiemChi As System.Windows.Forms.ToolStripButton
    Friend WithEvents GiayNopTien As System.Windows.Forms.ToolStripButton
    Friend WithEvents DocumentViewer1 As DevExpress.XtraPrinting.Preview.DocumentViewer
End Class
