<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNhatKy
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
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdDongLai = New System.Windows.Forms.Button()
        Me.cmdNapLai = New System.Windows.Forms.Button()
        Me.gv1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.gv1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.cmdDongLai)
        Me.PanelControl1.Controls.Add(Me.cmdNapLai)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(908, 47)
        Me.PanelControl1.TabIndex = 1
        '
        'cmdDongLai
        '
        Me.cmdDongLai.AutoSize = True
        Me.cmdDongLai.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdDongLai.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDongLai.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdDongLai.Location = New System.Drawing.Point(84, 7)
        Me.cmdDongLai.Name = "cmdDongLai"
        Me.cmdDongLai.Size = New System.Drawing.Size(83, 27)
        Me.cmdDongLai.TabIndex = 2
        Me.cmdDongLai.Text = "Đóng lại"
        Me.cmdDongLai.UseVisualStyleBackColor = True
        '
        'cmdNapLai
        '
        Me.cmdNapLai.AutoSize = True
        Me.cmdNapLai.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdNapLai.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdNapLai.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdNapLai.Location = New System.Drawing.Point(4, 7)
        Me.cmdNapLai.Name = "cmdNapLai"
        Me.cmdNapLai.Size = New System.Drawing.Size(78, 27)
        Me.cmdNapLai.TabIndex = 1
        Me.cmdNapLai.Text = "Nạp lại"
        Me.cmdNapLai.UseVisualStyleBackColor = True
        '
        'gv1
        '
        Me.gv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gv1.EmbeddedNavigator.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.gv1.EmbeddedNavigator.Appearance.Options.UseFont = True
        Me.gv1.Location = New System.Drawing.Point(0, 47)
        Me.gv1.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.gv1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gv1.MainView = Me.GridView1
        Me.gv1.Name = "gv1"
        Me.gv1.Size = New System.Drawing.Size(908, 473)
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
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.ColumnPanelRowHeight = 25
        Me.GridView1.GridControl = Me.gv1
        Me.GridView1.GroupPanelText = "Nhật ký hệ thống"
        Me.GridView1.IndicatorWidth = 40
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'frmNhatKy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(908, 520)
        Me.Controls.Add(Me.gv1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "frmNhatKy"
        Me.Text = "Nhật ký hệ thống"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.gv1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdDongLai As System.Windows.Forms.Button
    Friend WithEvents cmdNapLai As System.Windows.Forms.Button
    Friend WithEvents gv1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
End Class
