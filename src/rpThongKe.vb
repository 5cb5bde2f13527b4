''' <summary>
''' Layout shared by the eight statistics reports (rpThongKe*, in A4): the unit, title, period and
''' date labels the callers fill, a column header table, one detail line per row of the report's
''' query, the totals of the summed columns at the end and, for the grouped reports, a header and
''' a total line for each group. Each report's designer part sets its DataMember and calls GroupBy
''' and AddColumn.
''' </summary>
Public Class rpThongKe

    Private GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Private XrTableRowGroup As DevExpress.XtraReports.UI.XRTableRow

    ''' <summary>
    ''' Groups the rows on fields(0). The group header shows caption with the group's values of
    ''' fields; the group footer totals the summed columns added after this call.
    ''' </summary>
    Protected Sub GroupBy(ByVal caption As String, ByVal ParamArray fields() As String)
        Dim header As New DevExpress.XtraReports.UI.GroupHeaderBand()
        header.Name = "GroupHeader1"
        header.HeightF = 25.0!
        header.GroupFields.Add(New DevExpress.XtraReports.UI.GroupField(fields(0)))
        Dim table As New DevExpress.XtraReports.UI.XRTable()
        Dim row As New DevExpress.XtraReports.UI.XRTableRow()
        table.Name = "tableNhom"
        table.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        table.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        table.Padding = New DevExpress.XtraPrinting.PaddingInfo(3, 3, 0, 0, 100.0!)
        table.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        table.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        table.SizeF = New System.Drawing.SizeF(747.0!, 25.0!)
        For i As Integer = 0 To fields.Length - 1
            Dim cell As New DevExpress.XtraReports.UI.XRTableCell()
            cell.Name = "XrTableCellNhom" & i
            cell.Weight = If(i = 0, 1.5R, 1.0R)
            cell.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, Me.DataMember & "." & fields(i), If(i = 0, caption & ": {0}", "")))
            row.Cells.Add(cell)
        Next
        table.Rows.Add(row)
        header.Controls.Add(table)

        GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        GroupFooter.Name = "GroupFooter1"
        GroupFooter.HeightF = 25.0!
        Dim tableGroup As New DevExpress.XtraReports.UI.XRTable()
        XrTableRowGroup = New DevExpress.XtraReports.UI.XRTableRow()
        tableGroup.Name = "tableCongNhom"
        tableGroup.Borders = tableDetail.Borders
        tableGroup.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic)
        tableGroup.Padding = New DevExpress.XtraPrinting.PaddingInfo(3, 3, 0, 0, 100.0!)
        tableGroup.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        tableGroup.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        tableGroup.SizeF = New System.Drawing.SizeF(747.0!, 25.0!)
        tableGroup.Rows.Add(XrTableRowGroup)
        GroupFooter.Controls.Add(tableGroup)
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {header, GroupFooter})
    End Sub

    ''' <summary>
    ''' Adds a column: the field's name (the caption the grid shows) in the header table, its value
    ''' (from the query named DataMember) in the detail line, and, when summed, its total in the
    ''' group and report total lines. format is a binding format such as "{0:n0}".
    ''' </summary>
    Protected Sub AddColumn(ByVal field As String, ByVal weight As Double, Optional ByVal format As String = "", Optional ByVal summed As Boolean = False)
        Dim headerCell As New DevExpress.XtraReports.UI.XRTableCell()
        headerCell.Text = field
        headerCell.Weight = weight
        XrTableRow1.Cells.Add(headerCell)

        Dim cell As New DevExpress.XtraReports.UI.XRTableCell()
        cell.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, Me.DataMember & "." & field, format))
        cell.Weight = weight
        If format <> "" AndAlso Not format.Contains("dd") Then cell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        XrTableRow2.Cells.Add(cell)

        XrTableRow3.Cells.Add(TotalCell(field, weight, summed, DevExpress.XtraReports.UI.SummaryRunning.Report, "Tổng cộng", XrTableRow3))
        If XrTableRowGroup IsNot Nothing Then
            XrTableRowGroup.Cells.Add(TotalCell(field, weight, summed, DevExpress.XtraReports.UI.SummaryRunning.Group, "Cộng", XrTableRowGroup))
        End If
    End Sub

    ''' <summary>A cell of a total line: the sum of the field over the group or report, or the line's caption in its first cell.</summary>
    Private Function TotalCell(ByVal field As String, ByVal weight As Double, ByVal summed As Boolean, ByVal running As DevExpress.XtraReports.UI.SummaryRunning, ByVal caption As String, ByVal row As DevExpress.XtraReports.UI.XRTableRow) As DevExpress.XtraReports.UI.XRTableCell
        Dim cell As New DevExpress.XtraReports.UI.XRTableCell()
        cell.Weight = weight
        If summed Then
            cell.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, Me.DataMember & "." & field))
            cell.Summary = New DevExpress.XtraReports.UI.XRSummary(running, DevExpress.XtraReports.UI.SummaryFunc.Sum, "{0:n0}")
            cell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        ElseIf row.Cells.Count = 0 Then
            cell.Text = caption
        End If
        Return cell
    End Function
End Class
