''' <summary>
''' Xuất Excel of the statistics forms: the shown grid saved as .xls, then a title and a period row
''' put above it through Excel.Application.
''' </summary>
Public Class XuatExcelTests

    Private Shared Function XuatRaTep(ByVal f As Form, ByVal hopLuu As SaveFileDialog, ByVal nut As Button) As NPOI.SS.UserModel.ISheet
        ' A fresh GUID file name in the temp folder means each export writes a new file.
        Dim tep As String = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString("N") & ".xls")
        Using hop As New HopThoai()
            ' When the save dialog appears, the temp path is chosen in it. DaHien must then list
            ' that dialog and the success message, in that order.
            hop.KhiHien("DialogForm", Sub(d) SuKien.ChonTep(hopLuu, tep))
            nut.PerformClick()
            Assert.Equal({"DialogForm", "Export excel thành công"}, hop.DaHien)
        End Using
        ' HSSFWorkbook reads the whole .xls into memory, so the returned sheet can still be used
        ' after the stream is closed.
        Using s As New IO.FileStream(tep, IO.FileMode.Open)
            Return New NPOI.HSSF.UserModel.HSSFWorkbook(s).GetSheetAt(0)
        End Using
    End Function

    Private Shared Sub SoVoiLuoi(ByVal trang As NPOI.SS.UserModel.ISheet, ByVal tuaDe As String, ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView)
        Assert.Equal(tuaDe, trang.GetRow(0).GetCell(0).StringCellValue)
        ' Row 0 holds the title and row 1 the period; the grid begins at row 2 with the captions
        ' of the visible columns.
        Assert.StartsWith("Ngày 05/03/2024", trang.GetRow(1).GetCell(0).StringCellValue)
        Dim cot = gv.Columns.Where(Function(c) c.Visible).ToList
        Assert.Equal(cot.Select(Function(c) c.Caption), Enumerable.Range(0, cot.Count).Select(Function(i) trang.GetRow(2).GetCell(i).StringCellValue))
        ' LastRowNum is zero-based, and the data rows run from 3 to 2 + RowCount, e.g. 4 for two
        ' rows.
        Assert.Equal(2 + gv.RowCount, trang.LastRowNum)
        ' Sheet row 4 is the grid's second data row, compared in its first visible column.
        Assert.Equal(CStr(gv.GetRowCellValue(1, cot(0).FieldName)), trang.GetRow(4).GetCell(0).ToString)
    End Sub

    <Fact>
    Public Sub BothStatisticsFormsExportTheShownTabWithTitleAndPeriod()
        GiaoDien.Chay(Sub()
                          ThongKeTests.TaoPhieu()
                          Dim x As New frmThongKeXuat
                          x.Show()
                          x.dNgay.EditValue = New Date(2024, 3, 5)
                          x.cmdXem.PerformClick()
                          Dim vanHoa = Threading.Thread.CurrentThread.CurrentCulture
                          ' vi-VN is set only around this export and restored in Finally, so later
                          ' code gets the thread's earlier culture back.
                          Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("vi-VN")
                          Try
                              SoVoiLuoi(XuatRaTep(x, x.SaveFileDialog1, x.cmdExcel), "THỐNG KÊ PHIẾU XUẤT HÀNG", x.GridView1)
                              ' the automation runs in en-US, then the user's culture comes back
                              Assert.Equal("vi-VN", CultureInfo.CurrentCulture.Name)
                          Finally
                              Threading.Thread.CurrentThread.CurrentCulture = vanHoa
                          End Try
                          x.Close()
                          Dim g As New frmThongKeGiaoHang
                          g.Show()
                          g.dNgay.EditValue = New Date(2024, 3, 5)
                          g.cmdXem.PerformClick()
                          ' The second tab is selected, so its grid, GridView2, is the one
                          ' exported.
                          g.XtraTabControl1.SelectedTabPageIndex = 1
                          SoVoiLuoi(XuatRaTep(g, g.SaveFileDialog1, g.cmdExcel), "THỐNG KÊ PHIẾU GIAO HÀNG CÓ NHÓM", g.GridView2)
                          g.Close()
                      End Sub)
    End Sub
End Class
