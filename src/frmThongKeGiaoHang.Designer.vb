<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmThongKeGiaoHang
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmThongKeGiaoHang))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cobMaXeTai = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cobXeTai = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cobLoai = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cobQuy = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmdExcel = New System.Windows.Forms.Button()
        Me.cmdThoat = New System.Windows.Forms.Button()
        Me.cmdIn = New System.Windows.Forms.Button()
        Me.cmdXem = New System.Windows.Forms.Button()
        Me.lblQuy = New System.Windows.Forms.Label()
        Me.lblLoai = New DevExpress.XtraEditors.LabelControl()
        Me.dDenThang = New DevExpress.XtraEditors.DateEdit()
        Me.dNam = New DevExpress.XtraEditors.DateEdit()
        Me.dTuThang = New DevExpress.XtraEditors.DateEdit()
        Me.lblDenThang = New System.Windows.Forms.Label()
        Me.lblTuThang = New System.Windows.Forms.Label()
        Me.dNgay = New DevExpress.XtraEditors.DateEdit()
        Me.lblNgay = New System.Windows.Forms.Label()
        Me.dThang = New DevExpress.XtraEditors.DateEdit()
        Me.lblXeTai = New System.Windows.Forms.Label()
        Me.lblThang = New System.Windows.Forms.Label()
        Me.gv1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGrupPhieu = New DevExpress.XtraTab.XtraTabPage()
        Me.gv2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.tabTheoHoaDon = New DevExpress.XtraTab.XtraTabPage()
        Me.tabXeTai = New DevExpress.XtraTab.XtraTabPage()
        Me.gv4 = New DevExpress.XtraGrid.GridControl()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.tabTheoHang = New DevExpress.XtraTab.XtraTabPage()
        Me.gv3 = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.cobMaXeTai.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cobXeTai.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cobLoai.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cobQuy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dDenThang.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dDenThang.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dNam.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dNam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dTuThang.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dTuThang.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dNgay.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dNgay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dThang.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dThang.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gv1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabGrupPhieu.SuspendLayout()
        CType(Me.gv2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTheoHoaDon.SuspendLayout()
        Me.tabXeTai.SuspendLayout()
        CType(Me.gv4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTheoHang.SuspendLayout()
        CType(Me.gv3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.cobMaXeTai)
        Me.PanelControl1.Controls.Add(Me.cobXeTai)
        Me.PanelControl1.Controls.Add(Me.cobLoai)
        Me.PanelControl1.Controls.Add(Me.cobQuy)
        Me.PanelControl1.Controls.Add(Me.cmdExcel)
        Me.PanelControl1.Controls.Add(Me.cmdThoat)
        Me.PanelControl1.Controls.Add(Me.cmdIn)
        Me.PanelControl1.Controls.Add(Me.cmdXem)
        Me.PanelControl1.Controls.Add(Me.lblQuy)
        Me.PanelControl1.Controls.Add(Me.lblLoai)
        Me.PanelControl1.Controls.Add(Me.dDenThang)
        Me.PanelControl1.Controls.Add(Me.dNam)
        Me.PanelControl1.Controls.Add(Me.dTuThang)
        Me.PanelControl1.Controls.Add(Me.lblDenThang)
        Me.PanelControl1.Controls.Add(Me.lblTuThang)
        Me.PanelControl1.Controls.Add(Me.dNgay)
        Me.PanelControl1.Controls.Add(Me.lblNgay)
        Me.PanelControl1.Controls.Add(Me.dThang)
        Me.PanelControl1.Controls.Add(Me.lblXeTai)
        Me.PanelControl1.Controls.Add(Me.lblThang)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(941, 78)
        Me.PanelControl1.TabIndex = 0
        '
        'cobMaXeTai
        '
        Me.cobMaXeTai.Location = New System.Drawing.Point(824, -3)
        Me.cobMaXeTai.Name = "cobMaXeTai"
        Me.cobMaXeTai.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.cobMaXeTai.Properties.Appearance.Options.UseFont = True
        Me.cobMaXeTai.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.cobMaXeTai.Properties.AppearanceDisabled.Options.UseFont = True
        Me.cobMaXeTai.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.cobMaXeTai.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cobMaXeTai.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.cobMaXeTai.Properties.AppearanceFocused.Options.UseFont = True
        Me.cobMaXeTai.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cobMaXeTai.Size = New System.Drawing.Size(56, 20)
        Me.cobMaXeTai.TabIndex = 10
        Me.cobMaXeTai.Visible = False
        '
        'cobXeTai
        '
        Me.cobXeTai.Location = New System.Drawing.Point(682, 16)
        Me.cobXeTai.Name = "cobXeTai"
        Me.cobXeTai.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobXeTai.Properties.Appearance.Options.UseFont = True
        Me.cobXeTai.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobXeTai.Properties.AppearanceDisabled.Options.UseFont = True
        Me.cobXeTai.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobXeTai.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cobXeTai.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobXeTai.Properties.AppearanceFocused.Options.UseFont = True
        Me.cobXeTai.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cobXeTai.Size = New System.Drawing.Size(179, 22)
        Me.cobXeTai.TabIndex = 10
        '
        'cobLoai
        '
        Me.cobLoai.Location = New System.Drawing.Point(124, 16)
        Me.cobLoai.Name = "cobLoai"
        Me.cobLoai.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobLoai.Properties.Appearance.Options.UseFont = True
        Me.cobLoai.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobLoai.Properties.AppearanceDisabled.Options.UseFont = True
        Me.cobLoai.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobLoai.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cobLoai.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobLoai.Properties.AppearanceFocused.Options.UseFont = True
        Me.cobLoai.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cobLoai.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cobLoai.Size = New System.Drawing.Size(138, 22)
        Me.cobLoai.TabIndex = 10
        '
        'cobQuy
        '
        Me.cobQuy.Enabled = False
        Me.cobQuy.Location = New System.Drawing.Point(124, 45)
        Me.cobQuy.Name = "cobQuy"
        Me.cobQuy.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobQuy.Properties.Appearance.Options.UseFont = True
        Me.cobQuy.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobQuy.Properties.AppearanceDisabled.Options.UseFont = True
        Me.cobQuy.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobQuy.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cobQuy.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cobQuy.Properties.AppearanceFocused.Options.UseFont = True
        Me.cobQuy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cobQuy.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cobQuy.Size = New System.Drawing.Size(59, 22)
        Me.cobQuy.TabIndex = 10
        '
        'cmdExcel
        '
        Me.cmdExcel.AutoSize = True
        Me.cmdExcel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdExcel.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdExcel.Image = CType(resources.GetObject("cmdExcel.Image"), System.Drawing.Image)
        Me.cmdExcel.Location = New System.Drawing.Point(734, 42)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Size = New System.Drawing.Size(66, 27)
        Me.cmdExcel.TabIndex = 8
        Me.cmdExcel.Text = "Excel"
        Me.cmdExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdExcel.UseVisualStyleBackColor = True
        '
        'cmdThoat
        '
        Me.cmdThoat.AutoSize = True
        Me.cmdThoat.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdThoat.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdThoat.Image = CType(resources.GetObject("cmdThoat.Image"), System.Drawing.Image)
        Me.cmdThoat.Location = New System.Drawing.Point(795, 42)
        Me.cmdThoat.Name = "cmdThoat"
        Me.cmdThoat.Size = New System.Drawing.Size(70, 27)
        Me.cmdThoat.TabIndex = 9
        Me.cmdThoat.Text = "Thoát"
        Me.cmdThoat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdThoat.UseVisualStyleBackColor = True
        '
        'cmdIn
        '
        Me.cmdIn.AutoSize = True
        Me.cmdIn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdIn.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdIn.Image = CType(resources.GetObject("cmdIn.Image"), System.Drawing.Image)
        Me.cmdIn.Location = New System.Drawing.Point(690, 42)
        Me.cmdIn.Name = "cmdIn"
        Me.cmdIn.Size = New System.Drawing.Size(46, 27)
        Me.cmdIn.TabIndex = 7
        Me.cmdIn.Text = "In"
        Me.cmdIn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdIn.UseVisualStyleBackColor = True
        '
        'cmdXem
        '
        Me.cmdXem.AutoSize = True
        Me.cmdXem.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdXem.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdXem.Image = CType(resources.GetObject("cmdXem.Image"), System.Drawing.Image)
        Me.cmdXem.Location = New System.Drawing.Point(634, 42)
        Me.cmdXem.Name = "cmdXem"
        Me.cmdXem.Size = New System.Drawing.Size(61, 27)
        Me.cmdXem.TabIndex = 6
        Me.cmdXem.Text = "Xem"
        Me.cmdXem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdXem.UseVisualStyleBackColor = True
        '
        'lblQuy
        '
        Me.lblQuy.AutoSize = True
        Me.lblQuy.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblQuy.Location = New System.Drawing.Point(11, 48)
        Me.lblQuy.Name = "lblQuy"
        Me.lblQuy.Size = New System.Drawing.Size(74, 17)
        Me.lblQuy.TabIndex = 4
        Me.lblQuy.Text = "Chọn quý:"
        '
        'lblLoai
        '
        Me.lblLoai.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblLoai.Location = New System.Drawing.Point(14, 19)
        Me.lblLoai.Name = "lblLoai"
        Me.lblLoai.Size = New System.Drawing.Size(82, 17)
        Me.lblLoai.TabIndex = 2
        Me.lblLoai.Text = "Loại báo cáo:"
        '
        'dDenThang
        '
        Me.dDenThang.EditValue = Nothing
        Me.dDenThang.Enabled = False
        Me.dDenThang.Location = New System.Drawing.Point(530, 45)
        Me.dDenThang.Name = "dDenThang"
        Me.dDenThang.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dDenThang.Properties.Appearance.Options.UseFont = True
        Me.dDenThang.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dDenThang.Properties.AppearanceDisabled.Options.UseFont = True
        Me.dDenThang.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dDenThang.Properties.AppearanceDropDown.Options.UseFont = True
        Me.dDenThang.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dDenThang.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.dDenThang.Properties.AppearanceDropDownHeaderHighlight.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dDenThang.Properties.AppearanceDropDownHeaderHighlight.Options.UseFont = True
        Me.dDenThang.Properties.AppearanceDropDownHighlight.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dDenThang.Properties.AppearanceDropDownHighlight.Options.UseFont = True
        Me.dDenThang.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dDenThang.Properties.AppearanceFocused.Options.UseFont = True
        Me.dDenThang.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dDenThang.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dDenThang.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.dDenThang.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dDenThang.Size = New System.Drawing.Size(98, 22)
        Me.dDenThang.TabIndex = 5
        '
        'dNam
        '
        Me.dNam.EditValue = Nothing
        Me.dNam.Enabled = False
        Me.dNam.Location = New System.Drawing.Point(184, 45)
        Me.dNam.Name = "dNam"
        Me.dNam.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dNam.Properties.Appearance.Options.UseFont = True
        Me.dNam.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dNam.Properties.AppearanceDisabled.Options.UseFont = True
        Me.dNam.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dNam.Properties.AppearanceDropDown.Options.UseFont = True
        Me.dNam.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dNam.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.dNam.Properties.AppearanceDropDownHeaderHighlight.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dNam.Properties.AppearanceDropDownHeaderHighlight.Options.UseFont = True
        Me.dNam.Properties.AppearanceDropDownHighlight.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dNam.Properties.AppearanceDropDownHighlight.Options.UseFont = True
        Me.dNam.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dNam.Properties.AppearanceFocused.Options.UseFont = True
        Me.dNam.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dNam.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dNam.Properties.Mask.EditMask = "yyyy"
        Me.dNam.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dNam.Size = New System.Drawing.Size(78, 22)
        Me.dNam.TabIndex = 2
        '
        'dTuThang
        '
        Me.dTuThang.EditValue = Nothing
        Me.dTuThang.Enabled = False
        Me.dTuThang.Location = New System.Drawing.Point(346, 45)
        Me.dTuThang.Name = "dTuThang"
        Me.dTuThang.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dTuThang.Properties.Appearance.Options.UseFont = True
        Me.dTuThang.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dTuThang.Properties.AppearanceDisabled.Options.UseFont = True
        Me.dTuThang.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dTuThang.Properties.AppearanceDropDown.Options.UseFont = True
        Me.dTuThang.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dTuThang.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.dTuThang.Properties.AppearanceDropDownHeaderHighlight.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dTuThang.Properties.AppearanceDropDownHeaderHighlight.Options.UseFont = True
        Me.dTuThang.Properties.AppearanceDropDownHighlight.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dTuThang.Properties.AppearanceDropDownHighlight.Options.UseFont = True
        Me.dTuThang.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dTuThang.Properties.AppearanceFocused.Options.UseFont = True
        Me.dTuThang.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dTuThang.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dTuThang.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.dTuThang.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dTuThang.Size = New System.Drawing.Size(98, 22)
        Me.dTuThang.TabIndex = 4
        '
        'lblDenThang
        '
        Me.lblDenThang.AutoSize = True
        Me.lblDenThang.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblDenThang.Location = New System.Drawing.Point(449, 48)
        Me.lblDenThang.Name = "lblDenThang"
        Me.lblDenThang.Size = New System.Drawing.Size(73, 17)
        Me.lblDenThang.TabIndex = 0
        Me.lblDenThang.Text = "Đến ngày:"
        '
        'lblTuThang
        '
        Me.lblTuThang.AutoSize = True
        Me.lblTuThang.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblTuThang.Location = New System.Drawing.Point(269, 48)
        Me.lblTuThang.Name = "lblTuThang"
        Me.lblTuThang.Size = New System.Drawing.Size(65, 17)
        Me.lblTuThang.TabIndex = 0
        Me.lblTuThang.Text = "Từ ngày:"
        '
        'dNgay
        '
        Me.dNgay.EditValue = Nothing
        Me.dNgay.Enabled = False
        Me.dNgay.Location = New System.Drawing.Point(346, 16)
        Me.dNgay.Name = "dNgay"
        Me.dNgay.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dNgay.Properties.Appearance.Options.UseFont = True
        Me.dNgay.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dNgay.Properties.AppearanceDisabled.Options.UseFont = True
        Me.dNgay.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dNgay.Properties.AppearanceDropDown.Options.UseFont = True
        Me.dNgay.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dNgay.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.dNgay.Properties.AppearanceDropDownHeaderHighlight.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dNgay.Properties.AppearanceDropDownHeaderHighlight.Options.UseFont = True
        Me.dNgay.Properties.AppearanceDropDownHighlight.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dNgay.Properties.AppearanceDropDownHighlight.Options.UseFont = True
        Me.dNgay.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dNgay.Properties.AppearanceFocused.Options.UseFont = True
        Me.dNgay.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dNgay.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dNgay.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.dNgay.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dNgay.Size = New System.Drawing.Size(98, 22)
        Me.dNgay.TabIndex = 3
        '
        'lblNgay
        '
        Me.lblNgay.AutoSize = True
        Me.lblNgay.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblNgay.Location = New System.Drawing.Point(269, 19)
        Me.lblNgay.Name = "lblNgay"
        Me.lblNgay.Size = New System.Drawing.Size(45, 17)
        Me.lblNgay.TabIndex = 0
        Me.lblNgay.Text = "Ngày:"
        '
        'dThang
        '
        Me.dThang.EditValue = Nothing
        Me.dThang.Enabled = False
        Me.dThang.Location = New System.Drawing.Point(530, 16)
        Me.dThang.Name = "dThang"
        Me.dThang.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dThang.Properties.Appearance.Options.UseFont = True
        Me.dThang.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dThang.Properties.AppearanceDisabled.Options.UseFont = True
        Me.dThang.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dThang.Properties.AppearanceDropDown.Options.UseFont = True
        Me.dThang.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dThang.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.dThang.Properties.AppearanceDropDownHeaderHighlight.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dThang.Properties.AppearanceDropDownHeaderHighlight.Options.UseFont = True
        Me.dThang.Properties.AppearanceDropDownHighlight.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dThang.Properties.AppearanceDropDownHighlight.Options.UseFont = True
        Me.dThang.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dThang.Properties.AppearanceFocused.Options.UseFont = True
        Me.dThang.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dThang.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dThang.Properties.Mask.EditMask = "MM/yyyy"
        Me.dThang.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dThang.Size = New System.Drawing.Size(98, 22)
        Me.dThang.TabIndex = 3
        '
        'lblXeTai
        '
        Me.lblXeTai.AutoSize = True
        Me.lblXeTai.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblXeTai.Location = New System.Drawing.Point(634, 19)
        Me.lblXeTai.Name = "lblXeTai"
        Me.lblXeTai.Size = New System.Drawing.Size(46, 17)
        Me.lblXeTai.TabIndex = 0
        Me.lblXeTai.Text = "Xe tải:"
        '
        'lblThang
        '
        Me.lblThang.AutoSize = True
        Me.lblThang.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblThang.Location = New System.Drawing.Point(453, 19)
        Me.lblThang.Name = "lblThang"
        Me.lblThang.Size = New System.Drawing.Size(52, 17)
        Me.lblThang.TabIndex = 0
        Me.lblThang.Text = "Tháng:"
        '
        'gv1
        '
        Me.gv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gv1.Location = New System.Drawing.Point(0, 0)
        Me.gv1.MainView = Me.GridView1
        Me.gv1.Name = "gv1"
        Me.gv1.Size = New System.Drawing.Size(935, 519)
        Me.gv1.TabIndex = 1
        Me.gv1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView1.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView1.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView1.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView1.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView1.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupRow.Options.UseFont = True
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
        Me.GridView1.ColumnPanelRowHeight = 35
        Me.GridView1.GridControl = Me.gv1
        Me.GridView1.GroupPanelText = "Danh sách phiếu giao hàng"
        Me.GridView1.IndicatorWidth = 30
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XtraTabControl1.Appearance.Options.UseFont = True
        Me.XtraTabControl1.AppearancePage.Header.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XtraTabControl1.AppearancePage.Header.Options.UseFont = True
        Me.XtraTabControl1.AppearancePage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XtraTabControl1.AppearancePage.HeaderActive.ForeColor = System.Drawing.Color.Blue
        Me.XtraTabControl1.AppearancePage.HeaderActive.Options.UseFont = True
        Me.XtraTabControl1.AppearancePage.HeaderActive.Options.UseForeColor = True
        Me.XtraTabControl1.AppearancePage.HeaderDisabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XtraTabControl1.AppearancePage.HeaderDisabled.Options.UseFont = True
        Me.XtraTabControl1.AppearancePage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XtraTabControl1.AppearancePage.HeaderHotTracked.Options.UseFont = True
        Me.XtraTabControl1.AppearancePage.PageClient.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XtraTabControl1.AppearancePage.PageClient.Options.UseFont = True
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 78)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabGrupPhieu
        Me.XtraTabControl1.Size = New System.Drawing.Size(941, 551)
        Me.XtraTabControl1.TabIndex = 2
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabTheoHoaDon, Me.tabGrupPhieu, Me.tabXeTai, Me.tabTheoHang})
        '
        'tabGrupPhieu
        '
        Me.tabGrupPhieu.Controls.Add(Me.gv2)
        Me.tabGrupPhieu.Name = "tabGrupPhieu"
        Me.tabGrupPhieu.Size = New System.Drawing.Size(935, 519)
        Me.tabGrupPhieu.Text = "Nhóm theo phiếu"
        '
        'gv2
        '
        Me.gv2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gv2.Location = New System.Drawing.Point(0, 0)
        Me.gv2.MainView = Me.GridView2
        Me.gv2.Name = "gv2"
        Me.gv2.Size = New System.Drawing.Size(935, 519)
        Me.gv2.TabIndex = 1
        Me.gv2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView2.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView2.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView2.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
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
        Me.GridView2.ColumnPanelRowHeight = 35
        Me.GridView2.GridControl = Me.gv2
        Me.GridView2.GroupPanelText = "Nhóm danh sách phiếu giao hàng"
        Me.GridView2.IndicatorWidth = 30
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        '
        'tabTheoHoaDon
        '
        Me.tabTheoHoaDon.Controls.Add(Me.gv1)
        Me.tabTheoHoaDon.Name = "tabTheoHoaDon"
        Me.tabTheoHoaDon.Size = New System.Drawing.Size(935, 519)
        Me.tabTheoHoaDon.Text = "Theo phiếu"
        '
        'tabXeTai
        '
        Me.tabXeTai.Controls.Add(Me.gv4)
        Me.tabXeTai.Name = "tabXeTai"
        Me.tabXeTai.Size = New System.Drawing.Size(935, 519)
        Me.tabXeTai.Text = "Nhóm theo xe tải"
        '
        'gv4
        '
        Me.gv4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gv4.Location = New System.Drawing.Point(0, 0)
        Me.gv4.MainView = Me.GridView4
        Me.gv4.Name = "gv4"
        Me.gv4.Size = New System.Drawing.Size(935, 519)
        Me.gv4.TabIndex = 1
        Me.gv4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})
        '
        'GridView4
        '
        Me.GridView4.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView4.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView4.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView4.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView4.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView4.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView4.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView4.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView4.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView4.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView4.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView4.Appearance.GroupRow.Options.UseFont = True
        Me.GridView4.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView4.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView4.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView4.Appearance.HideSelectionRow.Options.UseFont = True
        Me.GridView4.Appearance.OddRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView4.Appearance.OddRow.Options.UseFont = True
        Me.GridView4.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView4.Appearance.Row.Options.UseFont = True
        Me.GridView4.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView4.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView4.ColumnPanelRowHeight = 35
        Me.GridView4.GridControl = Me.gv4
        Me.GridView4.GroupPanelText = "Nhóm danh sách xe tải"
        Me.GridView4.IndicatorWidth = 30
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsBehavior.Editable = False
        Me.GridView4.OptionsView.ColumnAutoWidth = False
        Me.GridView4.OptionsView.ShowAutoFilterRow = True
        Me.GridView4.OptionsView.ShowFooter = True
        '
        'tabTheoHang
        '
        Me.tabTheoHang.Controls.Add(Me.gv3)
        Me.tabTheoHang.Name = "tabTheoHang"
        Me.tabTheoHang.Size = New System.Drawing.Size(935, 519)
        Me.tabTheoHang.Text = "Theo mặt hàng"
        '
        'gv3
        '
        Me.gv3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gv3.Location = New System.Drawing.Point(0, 0)
        Me.gv3.MainView = Me.GridView3
        Me.gv3.Name = "gv3"
        Me.gv3.Size = New System.Drawing.Size(935, 519)
        Me.gv3.TabIndex = 0
        Me.gv3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView3.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView3.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView3.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView3.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView3.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView3.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridView3.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView3.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView3.Appearance.GroupRow.Options.UseFont = True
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
        Me.GridView3.ColumnPanelRowHeight = 35
        Me.GridView3.GridControl = Me.gv3
        Me.GridView3.GroupPanelText = "Danh sách mặt hàng giao"
        Me.GridView3.IndicatorWidth = 30
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsBehavior.Editable = False
        Me.GridView3.OptionsView.ColumnAutoWidth = False
        Me.GridView3.OptionsView.ShowAutoFilterRow = True
        Me.GridView3.OptionsView.ShowFooter = True
        '
        'frmThongKeGiaoHang
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(941, 629)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.KeyPreview = True
        Me.Name = "frmThongKeGiaoHang"
        Me.Text = "Thống kê xe tải giao hàng"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.cobMaXeTai.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cobXeTai.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cobLoai.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cobQuy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dDenThang.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dDenThang.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dNam.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dNam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dTuThang.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dTuThang.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dNgay.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dNgay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dThang.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dThang.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gv1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabGrupPhieu.ResumeLayout(False)
        CType(Me.gv2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTheoHoaDon.ResumeLayout(False)
        Me.tabXeTai.ResumeLayout(False)
        CType(Me.gv4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTheoHang.ResumeLayout(False)
        CType(Me.gv3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dThang As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblThang As System.Windows.Forms.Label
    Friend WithEvents gv1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblLoai As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdThoat As System.Windows.Forms.Button
    Friend WithEvents cmdIn As System.Windows.Forms.Button
    Friend WithEvents cmdXem As System.Windows.Forms.Button
    Friend WithEvents lblQuy As System.Windows.Forms.Label
    Friend WithEvents dDenThang As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dTuThang As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblDenThang As System.Windows.Forms.Label
    Friend WithEvents lblTuThang As System.Windows.Forms.Label
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGrupPhieu As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents gv2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents tabTheoHoaDon As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabTheoHang As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents gv3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdExcel As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents dNam As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cobLoai As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cobQuy As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents tabXeTai As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents gv4 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dNgay As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblNgay As System.Windows.Forms.Label
    Friend WithEvents cobMaXeTai As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cobXeTai As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblXeTai As System.Windows.Forms.Label
End Class
