' Stand-in for DevExpress.XtraReports.UI.XtraReport and ReportPrintTool: a report class that
' builds its pages from its bands and the rows of its data source (CreateDocument), and a preview
' window for it.

Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI

    Public Class XtraReport
        Inherits Band
        Implements System.ComponentModel.ISupportInitialize

        ''' <summary>Raised by CreateDocument before anything is laid out.</summary>
        Public Event BeforePrint As System.Drawing.Printing.PrintEventHandler

        Public ReadOnly Property Bands As XRCollection(Of Band)
        ''' <summary>SqlDataSource (rows of the query named by DataMember), DataTable or DataView.</summary>
        Public Property DataSource As Object
        Public Property DataMember As String = ""
        ''' <summary>Row filter such as "[ID]=5"; field names are matched without regard to case.</summary>
        Public Property FilterString As String = ""
        Public Property Margins As New System.Drawing.Printing.Margins(100, 100, 100, 100)
        Public Property PageWidth As Integer = 850
        Public Property PageHeight As Integer = 1100
        Public Property PaperKind As System.Drawing.Printing.PaperKind = System.Drawing.Printing.PaperKind.Letter
        Public Property Version As String = ""
        Public ReadOnly Property ComponentStorage As New List(Of System.ComponentModel.IComponent)
        ''' <summary>The pages built by the last CreateDocument.</summary>
        Public ReadOnly Property Pages As New List(Of Page)
        Friend Property DocumentCreated As Boolean

        Public Sub New()
            Bands = New XRCollection(Of Band)(Me)
        End Sub

        Private Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ''' <summary>Builds the pages: raises BeforePrint, reads the data, lays the bands out.</summary>
        Public Sub CreateDocument()
            RaiseEvent BeforePrint(Me, New System.Drawing.Printing.PrintEventArgs())
            Pages.Clear()
            Dim b As New DocumentBuilder(Me)
            b.Build()
            DocumentCreated = True
        End Sub

        ''' <summary>The rows the detail band prints, or Nothing when the report has no data source.</summary>
        Friend Function GetRows() As List(Of DataRow)
            If DataSource Is Nothing Then Return Nothing
            Dim t As DataTable = Nothing
            Dim v As DataView = Nothing
            If TypeOf DataSource Is DevExpress.DataAccess.Sql.SqlDataSource Then
                t = CType(DataSource, DevExpress.DataAccess.Sql.SqlDataSource).GetData(DataMember)
            ElseIf TypeOf DataSource Is DataView Then
                v = CType(DataSource, DataView)
            ElseIf TypeOf DataSource Is DataTable Then
                t = CType(DataSource, DataTable)
            Else
                ' Any other kind of source throws here. DevExpress also binds other data, such as
                ' lists, BindingSource objects and other IList or IListSource sources.
                Throw New NotSupportedException("Report data source " & DataSource.GetType().Name)
            End If
            If v Is Nothing Then v = New DataView(t)
            If Not String.IsNullOrEmpty(FilterString) Then
                ' The filter is applied with DataView RowFilter syntax, not the DevExpress
                ' criteria language that the real report parses. A simple filter such as "[ID]=5"
                ' reads the same in both, but an expression that is valid in only one of the two
                ' fails or behaves differently.
                v = New DataView(v.ToTable()) With {.RowFilter = FilterString}
            End If
            Return v.Cast(Of DataRowView)().Select(Function(r) r.Row).ToList()
        End Function
    End Class

    ''' <summary>Shows a report in a preview window (not modal).</summary>
    Public Class ReportPrintTool
        Private ReadOnly _report As XtraReport
        Public ReadOnly Property PreviewForm As System.Windows.Forms.Form

        Public Sub New(report As XtraReport)
            _report = report
        End Sub

        Public Sub ShowPreview()
            _report.CreateDocument()
            Dim f As New System.Windows.Forms.Form()
            f.Text = "Xem trước khi in"
            f.Size = New Size(900, 700)
            Dim v As New DevExpress.XtraPrinting.Preview.DocumentViewer()
            v.Dock = System.Windows.Forms.DockStyle.Fill
            f.Controls.Add(v)
            v.DocumentSource = _report
            _PreviewForm = f
            f.Show()
        End Sub
    End Class

    ''' <summary>Lays a report's bands out on pages.</summary>
    Friend Class DocumentBuilder
        Private ReadOnly Measure As Graphics = Graphics.FromImage(New Bitmap(1, 1))

        Private ReadOnly rp As XtraReport
        Private page As Page
        Private y As Single
        Private pageTop As Single
        Private row As DataRow
        Private ReadOnly allRows As New List(Of DataRow)
        Private ReadOnly pageRows As New List(Of DataRow)
        Private ReadOnly groupRows As New List(Of DataRow)

        Public Sub New(report As XtraReport)
            rp = report
        End Sub

        Private Function FindBand(Of T As Band)() As T
            Return rp.Bands.OfType(Of T)().FirstOrDefault()
        End Function

        Private ReadOnly Property Bottom As Single
            Get
                Dim pf = FindBand(Of PageFooterBand)()
                Return rp.PageHeight - rp.Margins.Bottom - If(pf Is Nothing, 0, pf.HeightF)
            End Get
        End Property

        Public Sub Build()
            Dim rows = rp.GetRows()
            ' Only the first group header and the first group footer are used, so there is a
            ' single grouping level. DevExpress nests several GroupHeaderBands by their Level.
            Dim gh = FindBand(Of GroupHeaderBand)()
            Dim gf = FindBand(Of GroupFooterBand)()
            Dim detail = FindBand(Of DetailBand)()
            Dim fields As New List(Of String)
            If gh IsNot Nothing Then fields = gh.GroupFields.Select(Function(f) f.FieldName).ToList()
            If rows IsNot Nothing AndAlso fields.Count > 0 Then
                ' A stable sort keeps the query's order inside each group.
                Dim sorted As IOrderedEnumerable(Of DataRow) = rows.OrderBy(Function(r) SortKey(r, fields(0)), Comparer(Of Object).Default)
                For i = 1 To fields.Count - 1
                    Dim f = fields(i)
                    sorted = sorted.ThenBy(Function(r) SortKey(r, f), Comparer(Of Object).Default)
                Next
                rows = sorted.ToList()
            End If

            NewPage(False)
            Place(FindBand(Of ReportHeaderBand)())
            PageHeader()
            If rows Is Nothing Then
                Place(detail)
            Else
                Dim lastKey As String = Nothing
                For i = 0 To rows.Count - 1
                    Dim cur = rows(i)
                    Dim key = String.Join(ChrW(1), fields.Select(Function(f) Convert.ToString(Field(cur, f))))
                    If fields.Count > 0 AndAlso (i = 0 OrElse key <> lastKey) Then
                        If i > 0 Then Place(gf)
                        groupRows.Clear()
                        row = rows(i)
                        Place(gh)
                        lastKey = key
                    End If
                    row = rows(i)
                    allRows.Add(row)
                    groupRows.Add(row)
                    pageRows.Add(row)
                    Place(detail, True)
                Next
                If fields.Count > 0 AndAlso rows.Count > 0 Then Place(gf)
            End If
            Place(FindBand(Of ReportFooterBand)())
            FinishPage()
            Measure.Dispose()
        End Sub

        ''' <summary>Starts a page with its top margin and, unless told not to (the first page, where the report header comes first), its page header.</summary>
        Private Sub NewPage(Optional withHeader As Boolean = True)
            page = New Page With {.Width = rp.PageWidth, .Height = rp.PageHeight}
            rp.Pages.Add(page)
            pageRows.Clear()
            y = rp.Margins.Top
            pageTop = y
            Dim tm = FindBand(Of TopMarginBand)()
            If tm IsNot Nothing Then Emit(tm, rp.Margins.Left, 0)
            If withHeader Then PageHeader()
        End Sub

        Private Sub PageHeader()
            Dim ph = FindBand(Of PageHeaderBand)()
            If ph IsNot Nothing Then y += Emit(ph, rp.Margins.Left, y)
            pageTop = y
        End Sub

        Private Sub FinishPage()
            Dim pf = FindBand(Of PageFooterBand)()
            If pf IsNot Nothing Then Emit(pf, rp.Margins.Left, rp.PageHeight - rp.Margins.Bottom - pf.HeightF)
            Dim bm = FindBand(Of BottomMarginBand)()
            If bm IsNot Nothing Then Emit(bm, rp.Margins.Left, rp.PageHeight - rp.Margins.Bottom)
        End Sub

        ''' <summary>Places a band at the current position, going on to a new page when it does not fit.</summary>
        Private Sub Place(band As Band, Optional isDetail As Boolean = False)
            If band Is Nothing OrElse Not band.Visible Then Exit Sub
            Dim grid = band.Controls.OfType(Of PrintableComponentContainer)().FirstOrDefault()
            If grid IsNot Nothing Then
                PlaceGrid(band, grid)
                Exit Sub
            End If
            Dim items As New List(Of PageItem)
            Dim h = Layout(band, items)
            If y + h > Bottom AndAlso y > pageTop Then
                FinishPage()
                NewPage()
                If isDetail Then pageRows.Add(row)
                items.Clear()
                h = Layout(band, items)
            End If
            Put(items, rp.Margins.Left, y)
            y += h
        End Sub

        ''' <summary>Lays a band out at (x, top) on the current page; returns its height.</summary>
        Private Function Emit(band As Band, x As Single, top As Single) As Single
            Dim items As New List(Of PageItem)
            Dim h = Layout(band, items)
            Put(items, x, top)
            Return h
        End Function

        ''' <summary>Puts items laid out relative to a band's corner on the page, the corner at (x, top).</summary>
        Private Sub Put(items As List(Of PageItem), x As Single, top As Single)
            For Each it In items
                it.Bounds = New RectangleF(it.Bounds.X + x, it.Bounds.Y + top, it.Bounds.Width, it.Bounds.Height)
                page.Items.Add(it)
            Next
        End Sub

        ''' <summary>
        ''' Lays the band's controls out relative to the band's top-left corner. A control whose text
        ''' needs more room grows, and pushes down the controls below it; returns the band's height.
        ''' </summary>
        Private Function Layout(band As Band, items As List(Of PageItem)) As Single
            Dim ctrls = band.Controls.Where(Function(c) c.Visible).OrderBy(Function(c) c.LocationFloat.Y).ToList()
            Dim growth As New Dictionary(Of XRControl, Single)
            Dim shift As New Dictionary(Of XRControl, Single)
            Dim height As Single = band.HeightF
            For Each c In ctrls
                Dim r = c.BoundsF
                Dim s As Single = 0
                For Each o In growth.Keys
                    If o.BoundsF.Bottom <= r.Top + 0.01F AndAlso growth(o) + shift(o) > s Then s = growth(o) + shift(o)
                Next
                r.Offset(0, s)
                Dim grown = LayoutControl(c, r, items, band)
                growth(c) = grown - r.Height
                shift(c) = s
                height = Math.Max(height, r.Top + grown)
            Next
            Return height
        End Function

        ''' <summary>Lays one control out in r; returns the height it takes.</summary>
        Private Function LayoutControl(c As XRControl, r As RectangleF, items As List(Of PageItem), band As Band) As Single
            If TypeOf c Is XRTable Then
                Dim t = CType(c, XRTable)
                Dim total = t.Rows.Sum(Function(x) x.Weight)
                Dim top = r.Top
                For Each tr In t.Rows
                    Dim rh = CSng(r.Height * tr.Weight / If(total > 0, total, 1))
                    Dim cw = tr.Cells.Sum(Function(x) x.Weight)
                    Dim cells As New List(Of PageItem)
                    Dim left = r.Left
                    For Each cell In tr.Cells
                        Dim w = CSng(r.Width * cell.Weight / If(cw > 0, cw, 1))
                        Dim it = TextItem(cell, New RectangleF(left, top, w, rh), band)
                        rh = Math.Max(rh, NeededHeight(it))
                        cells.Add(it)
                        left += w
                    Next
                    For Each it In cells
                        it.Bounds = New RectangleF(it.Bounds.X, top, it.Bounds.Width, rh)
                        items.Add(it)
                    Next
                    top += rh
                Next
                Return top - r.Top
            ElseIf TypeOf c Is XRLine Then
                items.Add(New PageItem With {.Kind = PageItemKind.Line, .Bounds = r, .ForeColor = c.ForeColor,
                          .LineStyle = CType(c, XRLine).LineStyle, .ControlName = c.Name, .BandName = band.Name})
                Return r.Height
            ElseIf TypeOf c Is XRPictureBox Then
                Dim p = CType(c, XRPictureBox)
                items.Add(New PageItem With {.Kind = PageItemKind.Image, .Bounds = r, .Image = p.Image, .Sizing = p.Sizing,
                          .ControlName = c.Name, .BandName = band.Name})
                Return r.Height
            Else
                Dim it = TextItem(c, r, band)
                ' Every label and table cell grows to fit its text here. DevExpress lets CanGrow
                ' be set to False to stop this, but this stub has no such setting.
                If TypeOf c Is XRLabel Then
                    it.Bounds = New RectangleF(r.X, r.Y, r.Width, Math.Max(r.Height, NeededHeight(it)))
                End If
                items.Add(it)
                Return it.Bounds.Height
            End If
        End Function

        Private Function TextItem(c As XRControl, r As RectangleF, band As Band) As PageItem
            Return New PageItem With {.Kind = PageItemKind.Text, .Bounds = r, .Text = ControlText(c), .Font = c.Font,
                .ForeColor = c.ForeColor, .BackColor = c.BackColor, .Borders = c.Borders, .BorderDashStyle = c.BorderDashStyle,
                .TextAlignment = c.TextAlignment, .Padding = c.Padding, .ControlName = c.Name, .BandName = band.Name}
        End Function

        ''' <summary>Height the item's text needs at its width.</summary>
        Private Function NeededHeight(it As PageItem) As Single
            If it.Text = "" Then Return 0
            Dim inner = it.Padding.Deflate(it.Bounds)
            Using uf = PageItem.UnitFont(it.Font)
                Dim sz = Measure.MeasureString(it.Text, uf, CInt(Math.Max(1, Math.Ceiling(inner.Width))))
                Return sz.Height + (it.Bounds.Height - inner.Height) + 1
            End Using
        End Function

        ''' <summary>The text a control prints: its summary, its bound field or its own Text.</summary>
        Private Function ControlText(c As XRControl) As String
            Dim b = c.DataBindings.FirstOrDefault(Function(x) String.Equals(x.PropertyName, "Text", StringComparison.OrdinalIgnoreCase))
            Dim lbl = TryCast(c, XRLabel)
            If b IsNot Nothing AndAlso lbl IsNot Nothing AndAlso lbl.Summary IsNot Nothing AndAlso lbl.Summary.Running <> SummaryRunning.None Then
                Dim s = lbl.Summary
                Dim rows = If(s.Running = SummaryRunning.Page, pageRows, If(s.Running = SummaryRunning.Group, groupRows, allRows))
                Dim value As Object
                Select Case s.Func
                    Case SummaryFunc.Count, SummaryFunc.RecordNumber
                        value = rows.Count
                    Case SummaryFunc.Avg
                        value = If(rows.Count = 0, 0D, SumOf(rows, b) / rows.Count)
                    Case Else
                        value = SumOf(rows, b)
                End Select
                Return FormatValue(value, If(s.FormatString <> "", s.FormatString, b.FormatString))
            End If
            If b IsNot Nothing Then
                If row Is Nothing Then Return ""
                Return FormatValue(Field(row, FieldName(b)), b.FormatString)
            End If
            Return If(c.Text, "")
        End Function

        Private Function SumOf(rows As List(Of DataRow), b As XRBinding) As Decimal
            Dim total As Decimal = 0
            Dim f = FieldName(b)
            For Each r In rows
                Dim v = Field(r, f)
                If v IsNot Nothing AndAlso Not IsDBNull(v) Then total += Convert.ToDecimal(v)
            Next
            Return total
        End Function

        ''' <summary>The field a binding names: "Query.Field" with the report's DataMember as the query, or "Field".</summary>
        Private Function FieldName(b As XRBinding) As String
            Dim m = If(b.DataMember, "")
            If rp.DataMember <> "" AndAlso m.StartsWith(rp.DataMember & ".", StringComparison.OrdinalIgnoreCase) Then
                Return m.Substring(rp.DataMember.Length + 1)
            End If
            If m.Contains(".") AndAlso (row Is Nothing OrElse Not row.Table.Columns.Contains(m)) Then Return m.Substring(m.IndexOf("."c) + 1)
            Return m
        End Function

        ''' <summary>A row's value of a field (names matched without regard to case); Nothing when there is no such field.</summary>
        Friend Shared Function Field(r As DataRow, name As String) As Object
            If Not r.Table.Columns.Contains(name) Then Return Nothing
            Return r(name)
        End Function

        Private Shared Function SortKey(r As DataRow, name As String) As Object
            Dim v = Field(r, name)
            Return If(IsDBNull(v), Nothing, v)
        End Function

        Friend Shared Function FormatValue(value As Object, format As String) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If String.IsNullOrEmpty(format) Then Return Convert.ToString(value)
            If format.Contains("{") Then Return String.Format(format, value)
            Return String.Format("{0:" & format & "}", value)
        End Function

        ''' <summary>
        ''' Prints the band holding a PrintableComponentContainer: the grid's header row, then one
        ''' line per row the grid shows, going on over as many pages as needed (the header repeated).
        ''' </summary>
        Private Sub PlaceGrid(band As Band, container As PrintableComponentContainer)
            Dim grid = TryCast(container.PrintableComponent, DevExpress.XtraGrid.GridControl)
            Dim view = If(grid Is Nothing, Nothing, TryCast(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView))
            Dim cols As New List(Of DevExpress.XtraGrid.Columns.GridColumn)
            If view IsNot Nothing Then cols = view.Columns.Where(Function(col) col.Visible).ToList()
            Dim font = PageItem.UnitFont(container.Font)
            Dim header = cols.Select(Function(col) If(col.Caption <> "", col.Caption, col.FieldName)).ToList()
            Dim lines As New List(Of List(Of String))
            If view IsNot Nothing Then
                For i = 0 To view.RowCount - 1
                    Dim r = i
                    lines.Add(cols.Select(Function(col) view.GetRowCellDisplayText(r, col)).ToList())
                Next
            End If
            ' Column widths follow the widest text of each column, scaled to the container's width.
            Dim widths(cols.Count - 1) As Single
            For j = 0 To cols.Count - 1
                widths(j) = Measure.MeasureString(header(j), font).Width + 8
                For Each ln In lines
                    widths(j) = Math.Max(widths(j), Measure.MeasureString(ln(j), font).Width + 8)
                Next
            Next
            Dim k = If(widths.Sum() > 0, container.WidthF / widths.Sum(), 1)
            Dim rowH = Measure.MeasureString("Ag", font).Height + 6

            ' The rest of the band first, then the grid lines from the container's top.
            Dim items As New List(Of PageItem)
            For Each c In band.Controls
                If c IsNot container AndAlso c.Visible Then LayoutControl(c, c.BoundsF, items, band)
            Next
            Put(items, rp.Margins.Left, y)
            Dim after = band.HeightF - container.LocationFloat.Y - container.HeightF
            y += container.LocationFloat.Y
            Dim needHeader = True
            For Each ln In lines
                If Not needHeader AndAlso y + rowH > Bottom Then
                    FinishPage()
                    NewPage()
                    needHeader = True
                End If
                If needHeader Then GridLine(header, widths, k, rowH, container, band, True)
                needHeader = False
                GridLine(ln, widths, k, rowH, container, band, False)
            Next
            If needHeader Then GridLine(header, widths, k, rowH, container, band, True)
            y += Math.Max(0, after)
            font.Dispose()
        End Sub

        Private Sub GridLine(cells As List(Of String), widths As Single(), k As Single, rowH As Single, container As XRControl, band As Band, isHeader As Boolean)
            Dim x = rp.Margins.Left + container.LocationFloat.X
            For j = 0 To cells.Count - 1
                page.Items.Add(New PageItem With {.Kind = PageItemKind.Text, .Bounds = New RectangleF(x, y, widths(j) * k, rowH),
                    .Text = cells(j), .Font = container.Font, .ForeColor = Color.Black,
                    .BackColor = If(isHeader, Color.LightGray, Color.Transparent), .Borders = BorderSide.All,
                    .TextAlignment = TextAlignment.MiddleLeft, .Padding = New PaddingInfo(3, 3, 0, 0, 100),
                    .ControlName = container.Name, .BandName = band.Name})
                x += widths(j) * k
            Next
            y += rowH
        End Sub
    End Class
End Namespace
