<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFlash
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblThongBao = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblThongBao
        '
        Me.lblThongBao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblThongBao.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblThongBao.ForeColor = System.Drawing.Color.Navy
        Me.lblThongBao.Name = "lblThongBao"
        Me.lblThongBao.Text = "Đang xử lý..."
        Me.lblThongBao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmFlash
        '
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(320, 70)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblThongBao)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmFlash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblThongBao As System.Windows.Forms.Label
End Class
