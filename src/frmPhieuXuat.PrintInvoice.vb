' Prints the selected issue slip as a sales invoice. The print button fills the header labels of
' an rpPhieuXuatA5TL report from the customer table and shared company settings, binds the report
' to the whole vPhieuXuat view, and narrows it to one record with an ID filter. frmFlash stays up
' while loading, and the result opens in a frmIn viewer inside frmMain.
Imports DevExpress.DataAccess.Sql
Imports DevExpress.DataAccess.ConnectionParameters
Imports DevExpress.DataAccess

Partial Public Class frmPhieuXuat
    Inherits System.Windows.Forms.Form

    Private Sub cmdIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIn.Click
        ' An empty slip number means nothing is selected, so the handler stops before opening any
        ' form or query.
        If Me.txtSoPhieu.Text = "" Then
            MsgBox("Vui lòng chọn dữ liệu cần in")
            Exit Sub
        End If
        nhanflash = "Đang nạp dữ liệu..."
        frmFlash.Show()
        ' DoEvents lets the splash form paint before the blocking database work starts.
        Application.DoEvents()
        Dim objrp As New rpPhieuXuatA5TL  ' this is the report design
        Dim cls As ClsDuLieu
        cls = New ClsDuLieu
        objrp.lblTuaDe.Text = "HOÁ ĐƠN BÁN HÀNG"
        Dim str As String
        ' Doubling single quotes keeps a customer code that contains an apostrophe inside the
        ' N'...' literal.
        str = "select tenkh, diachi, dienthoai from tbl_khachhang where makh=N'" & Replace(Me.txtMaKH.Text, "'", "''") & "'"

        Dim rd As SqlClient.SqlDataReader

        rd = cls.ExeCuteReader(str)
        If rd.Read Then
            objrp.lblDonvimua.Text = "Đơn vị mua hàng: " & rd.GetString(0)
            objrp.lblDiaChiMua.Text = "Địa chỉ: " & rd.GetString(1)
            objrp.lblDT.Text = "Điện thoại: " & rd.GetString(2)
        Else
            objrp.lblDonvimua.Text = "Đơn vị mua hàng: "
            objrp.lblDiaChiMua.Text = "Địa chỉ: "
            objrp.lblDT.Text = ""
        End If
        rd.Close()
        objrp.lblDonVi.Text = ts_tendonvi
        objrp.lblDiaChi.Text = "Địa chỉ: " & ts_diachidonvi
        objrp.lblDienThoai.Text = "Điện thoại: " & ts_dienthoaidv
        objrp.lblTangqua.Text = Me.txtTangQua.Text
        ' Val returns 0 for text that is not numeric, so such an ID gives the filter [ID]=0.
        objrp.FilterString = "[ID]=" & Val(Me.txtID.Text)
        objrp.lblNgaylap.Text = ts_diadanh & ", ngày " & dNgayLap.DateTime.Day & " tháng " & dNgayLap.DateTime.Month & " năm " & dNgayLap.DateTime.Year
        Dim connectionParameters As MsSqlConnectionParameters = New MsSqlConnectionParameters(servername, databasename, taikhoankn, matkhaukn, MsSqlAuthorizationType.SqlServer)

        Dim ds = New SqlDataSource(connectionParameters)

        ' Create a new custom SQL query.
        Dim customSqlQuery As CustomSqlQuery = New CustomSqlQuery()
        customSqlQuery.Name = "CustomSqlQuery"

        ' Define a SQL statement to access the vPhieuXuat view.
        customSqlQuery.Sql = "SELECT * FROM dbo.vPhieuXuat order by id"

        ' Add the custom SQL query to the data source.
        ds.Queries.Add(customSqlQuery)

        ' Bind the report to the created data source.
        objrp.DataSource = ds
        ' This must equal the query Name set above.
        objrp.DataMember = "CustomSqlQuery"

        objrp.CreateDocument()
        Dim frm As New frmIn
        frm.Text = "In hoá đơn bán hàng"
        frm.DocumentViewer1.DocumentSource = objrp
        frm.MdiParent = frmMain
        frm.Show()
        frm.Focus()
        frmFlash.Close()
        Application.DoEvents()
    End Sub
    Private Sub dNgayLap_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dNgayLap.Leave
        ' When the date field loses focus, the slip data is reloaded first, and then txtGomNo is
        ' refreshed.
        LoadPhieuGiaoHang()
        Me.txtGomNo.Text = GomNo()
    End Sub
End Class
