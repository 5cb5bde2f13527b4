' Stands in for DevExpress: DevExpress.XtraGrid (GridControl, GridView, columns, summaries, the
' auto-filter row), built on a System.Windows.Forms.DataGridView. The view keeps the rows the
' grid shows (the bound DataView, less the rows the auto-filter drops, sorted by the group column
' and the clicked header); row handles, RowCount, GetRowCellValue and the summaries are counted on
' those rows, and the DataGridView is redrawn from them.

Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid

    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        Public Const InvalidRowHandle As Integer = -2147483648
        Public Const NewItemRowHandle As Integer = -2147483647
        Public Const AutoFilterRowHandle As Integer = -2147483646

        Friend ReadOnly Grid As DxDataGridView
        Friend ReadOnly FilterStrip As DxFilterStrip
        Friend ReadOnly Footer As DxFooterStrip
        Private _mainView As BaseView
        Private _dataSource As Object

        Public Sub New()
            Grid = New DxDataGridView With {.Dock = DockStyle.Fill}
            FilterStrip = New DxFilterStrip With {.Dock = DockStyle.Top, .Visible = False}
            Footer = New DxFooterStrip With {.Dock = DockStyle.Bottom, .Visible = False}
            Controls.Add(Grid)
            Controls.Add(FilterStrip)
            Controls.Add(Footer)
            AddHandler Grid.KeyDown, Sub(s As Object, e As KeyEventArgs) OnKeyDown(e)
            AddHandler Grid.MouseDoubleClick, Sub(s As Object, e As MouseEventArgs) OnMouseDoubleClick(e)
        End Sub

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                If _mainView Is value Then Return
                _mainView = value
                If value IsNot Nothing AndAlso value.GridControl IsNot Me Then value.GridControl = Me
            End Set
        End Property

        Public ReadOnly Property ViewCollection As New DxViewCollection

        ''' <summary>A DataView (or DataTable); the view makes one column per data column.</summary>
        <Browsable(False)>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                If _mainView IsNot Nothing Then _mainView.SetDataSource(value)
            End Set
        End Property

        ''' <summary>
        ''' This stub draws no embedded navigator. The property only holds an Appearance object that
        ''' nothing here reads, unlike DevExpress, where the navigator bar is shown under the grid.
        ''' </summary>
        Public ReadOnly Property EmbeddedNavigator As New DxNavigator
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If _mainView IsNot Nothing Then _mainView.RefreshDisplay()
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Grid.Focus()
        End Sub

        Private Sub DxBeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub DxEndInit() Implements ISupportInitialize.EndInit
            If _mainView IsNot Nothing Then _mainView.QueueRefresh()
        End Sub
    End Class

    Public Class DxNavigator
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class DxViewCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseView)
        Public Sub AddRange(views As BaseView())
            For Each v In views
                Add(v)
            Next
        End Sub
    End Class

    ''' <summary>The footer total of a column; SummaryValue is the Sum over the rows shown.</summary>
    Public Class GridColumnSummaryItem
        Private ReadOnly _column As GridColumn
        Private _type As DevExpress.Data.SummaryItemType = DevExpress.Data.SummaryItemType.None
        Private _format As String = ""

        Friend Sub New(column As GridColumn)
            _column = column
        End Sub

        Public Property SummaryType As DevExpress.Data.SummaryItemType
            Get
                Return _type
            End Get
            Set(value As DevExpress.Data.SummaryItemType)
                _type = value
                _column.Changed(False)
            End Set
        End Property

        Public Property DisplayFormat As String
            Get
                Return _format
            End Get
            Set(value As String)
                _format = If(value, "")
                _column.Changed(False)
            End Set
        End Property

        Public ReadOnly Property SummaryValue As Object
            Get
                Dim v As GridView = TryCast(_column.View, GridView)
                If v Is Nothing Then Return Nothing
                Return v.ComputeSummary(_column.FieldName, _type, -1)
            End Get
        End Property
    End Class

    ''' <summary>A total shown in each group's footer, under ShowInGroupColumnFooter.</summary>
    Public Class GridGroupSummaryItem
        Public Property FieldName As String = ""
        Public Property SummaryType As DevExpress.Data.SummaryItemType = DevExpress.Data.SummaryItemType.None
        Public Property DisplayFormat As String = ""
        Public Property ShowInGroupColumnFooter As GridColumn
    End Class

    Public Class GridGroupSummaryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridGroupSummaryItem)
        Private ReadOnly _view As GridView
        Friend Sub New(view As GridView)
            _view = view
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As GridGroupSummaryItem)
            MyBase.InsertItem(index, item)
            _view.QueueRefresh()
        End Sub
    End Class

    Public Class GridFormatRule
        Public Property Name As String = ""
        Public Property Rule As Object
    End Class

    Public Class GridFormatRuleCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridFormatRule)
    End Class

    ''' <summary>The DataGridView inside GridControl. Enter does not move to the next row (it only
    ''' raises KeyDown), as in DevExpress.</summary>
    Friend Class DxDataGridView
        Inherits DataGridView

        Public Sub New()
            DoubleBuffered = True
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            MultiSelect = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            BackgroundColor = SystemColors.Window
            RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            StandardTab = True
        End Sub

        ''' <summary>True while the DataGridView moves its current cell on its own (Mono's rebinding
        ''' on handle creation and on a new BindingContext); HandleReady follows.</summary>
        Friend Suppress As Boolean
        Friend Event HandleReady As EventHandler

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            Suppress = True
            Try
                MyBase.OnHandleCreated(e)
            Finally
                Suppress = False
            End Try
            RaiseEvent HandleReady(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnBindingContextChanged(e As EventArgs)
            Suppress = True
            Try
                MyBase.OnBindingContextChanged(e)
            Finally
                Suppress = False
            End Try
            RaiseEvent HandleReady(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            If (keyData And Keys.KeyCode) = Keys.Enter AndAlso Not IsCurrentCellInEditMode Then
                OnKeyDown(New KeyEventArgs(keyData))
                Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
            If e.KeyCode = Keys.Enter AndAlso Not IsCurrentCellInEditMode Then Return True
            Return MyBase.ProcessDataGridViewKey(e)
        End Function
    End Class

    ''' <summary>The auto-filter row: one TextBox per shown column, above the column headers.</summary>
    Friend Class DxFilterStrip
        Inherits Panel
        Friend View As GridView
        Friend Suppress As Boolean

        Friend Sub Rebuild(g As DataGridView, filters As Dictionary(Of String, String))
            Suppress = True
            SuspendLayout()
            For Each c As Control In Controls.Cast(Of Control)().ToList()
                c.Dispose()
            Next
            For Each col As DataGridViewColumn In g.Columns
                If Not col.Visible Then Continue For
                Dim field As String = col.Name
                Dim tb As New TextBox With {.Tag = field, .Font = g.DefaultCellStyle.Font}
                Dim t As String = Nothing
                If filters.TryGetValue(field, t) Then tb.Text = t
                AddHandler tb.TextChanged, Sub()
                                               If Not Suppress Then View.SetFilterText(field, tb.Text)
                                           End Sub
                AddHandler tb.Enter, Sub() View.FilterBoxEntered(field)
                AddHandler tb.KeyDown, Sub(s As Object, e As KeyEventArgs)
                                           If e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Enter Then
                                               e.Handled = View.LeaveFilterRow()
                                           End If
                                       End Sub
                Controls.Add(tb)
            Next
            Suppress = False
            ResumeLayout()
            Arrange(g)
        End Sub

        Friend Sub Arrange(g As DataGridView)
            Dim x As Integer = If(g.RowHeadersVisible, g.RowHeadersWidth, 0) - g.HorizontalScrollingOffset
            Dim h As Integer = 20
            For Each col As DataGridViewColumn In g.Columns.Cast(Of DataGridViewColumn)().OrderBy(Function(c) c.DisplayIndex)
                If Not col.Visible Then Continue For
                For Each tb As TextBox In Controls
                    If CStr(tb.Tag) = col.Name Then
                        tb.SetBounds(x, 1, col.Width, tb.PreferredHeight)
                        h = tb.PreferredHeight + 2
                    End If
                Next
                x += col.Width
            Next
            Height = h
        End Sub

        Friend Sub SetTexts(filters As Dictionary(Of String, String))
            Suppress = True
            For Each tb As TextBox In Controls
                Dim t As String = Nothing
                tb.Text = If(filters.TryGetValue(CStr(tb.Tag), t), t, "")
            Next
            Suppress = False
        End Sub

        Friend Function FocusBox(field As String) As Boolean
            For Each tb As TextBox In Controls
                If CStr(tb.Tag) = field OrElse field Is Nothing Then
                    tb.Focus()
                    tb.SelectionStart = tb.TextLength
                    Return True
                End If
            Next
            Return False
        End Function
    End Class

    ''' <summary>The footer: each column's SummaryItem under the column.</summary>
    Friend Class DxFooterStrip
        Inherits Control
        Friend View As GridView
        Friend Grid As DataGridView

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = SystemColors.Control
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If View Is Nothing OrElse Grid Is Nothing Then Return
            ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
            Dim x As Integer = If(Grid.RowHeadersVisible, Grid.RowHeadersWidth, 0) - Grid.HorizontalScrollingOffset
            For Each col As DataGridViewColumn In Grid.Columns.Cast(Of DataGridViewColumn)().OrderBy(Function(c) c.DisplayIndex)
                If Not col.Visible Then Continue For
                Dim gc As GridColumn = View.Columns(col.Index)
                If gc.SummaryItem.SummaryType <> DevExpress.Data.SummaryItemType.None Then
                    Dim text As String = GridView.FormatSummary(gc.SummaryItem.DisplayFormat, gc.SummaryItem.SummaryValue)
                    TextRenderer.DrawText(e.Graphics, text, Font, New Rectangle(x + 2, 0, col.Width - 6, Height), ForeColor,
                                          TextFormatFlags.Right Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                End If
                x += col.Width
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Enum AutoFilterCondition
        [Default]
        [Like]
        Equals
        Contains
        BeginsWith
        EndsWith
    End Enum

    Public Class OptionsColumnFilter
        Private ReadOnly _column As GridColumn
        Private _condition As AutoFilterCondition

        Friend Sub New(column As GridColumn)
            _column = column
        End Sub

        Public Property AutoFilterCondition As AutoFilterCondition
            Get
                Return _condition
            End Get
            Set(value As AutoFilterCondition)
                _condition = value
                _column.Changed(True)
            End Set
        End Property
    End Class

    ''' <summary>A column made from one data column; FieldName is the data column's name.</summary>
    Public Class GridColumn
        Private ReadOnly _view As ColumnView
        Private _visible As Boolean = True
        Private _groupIndex As Integer = -1

        Friend Sub New(view As ColumnView, fieldName As String, columnType As Type)
            _view = view
            Me.FieldName = fieldName
            Me.Caption = fieldName
            Me.ColumnType = columnType
            OptionsFilter = New OptionsColumnFilter(Me)
            SummaryItem = New GridColumnSummaryItem(Me)
            AddHandler DisplayFormat.Changed, Sub() Changed(False)
        End Sub

        Public ReadOnly Property View As ColumnView
            Get
                Return _view
            End Get
        End Property

        Public ReadOnly Property FieldName As String
        Public Property Caption As String
        Public ReadOnly Property ColumnType As Type
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property OptionsFilter As OptionsColumnFilter
        Public ReadOnly Property SummaryItem As GridColumnSummaryItem

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed(False)
            End Set
        End Property

        ''' <summary>0 or more groups the rows by this column.</summary>
        Public Property GroupIndex As Integer
            Get
                Return _groupIndex
            End Get
            Set(value As Integer)
                _groupIndex = value
                Changed(True)
            End Set
        End Property

        Friend Sub Changed(rowsAffected As Boolean)
            _view.OnColumnChanged(rowsAffected)
        End Sub
    End Class

    ''' <summary>The columns of a view, by position (Columns(3)) or by field name (Columns("Mã số"),
    ''' Nothing when there is no such column).</summary>
    Public Class GridColumnCollection
        Implements IEnumerable(Of GridColumn)
        Private ReadOnly _list As New List(Of GridColumn)

        Friend Sub New(view As ColumnView)
            Me.View = view
        End Sub

        Public ReadOnly Property View As ColumnView

        Default Public ReadOnly Property Item(index As Integer) As GridColumn
            Get
                Return _list(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                For Each c In _list
                    If c.FieldName = fieldName Then Return c
                Next
                For Each c In _list
                    If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                Return Nothing
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Friend Sub Reset(columns As IEnumerable(Of GridColumn))
            _list.Clear()
            _list.AddRange(columns)
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of GridColumn) Implements IEnumerable(Of GridColumn).GetEnumerator
            Return _list.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _grid As GridControl

        Public Property Name As String = ""

        Public Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                If _grid Is value Then Return
                Dim old As GridControl = _grid
                _grid = value
                OnGridControlChanged(old)
                If value IsNot Nothing AndAlso value.MainView IsNot Me Then value.MainView = Me
            End Set
        End Property

        Friend Overridable Sub OnGridControlChanged(old As GridControl)
        End Sub

        Friend Overridable Sub SetDataSource(source As Object)
        End Sub

        Friend Overridable Sub RefreshDisplay()
        End Sub

        Friend Overridable Sub QueueRefresh()
        End Sub

        Private Sub DxBeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub DxEndInit() Implements ISupportInitialize.EndInit
            QueueRefresh()
        End Sub
    End Class

    Public MustInherit Class ColumnView
        Inherits BaseView

        Protected Sub New()
            Columns = New GridColumnCollection(Me)
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection

        ''' <summary>Empties the auto-filter row.</summary>
        Public MustOverride Sub ClearColumnsFilter()

        Friend MustOverride Sub OnColumnChanged(rowsAffected As Boolean)
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle
            Me.FocusedRowHandle = focusedRowHandle
        End Sub
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class

    Public Delegate Sub FocusedRowChangedEventHandler(sender As Object, e As FocusedRowChangedEventArgs)

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class RowClickEventArgs
        Inherits MouseEventArgs
        Public Sub New(e As MouseEventArgs, rowHandle As Integer)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property RowHandle As Integer
    End Class

    Public Delegate Sub RowClickEventHandler(sender As Object, e As RowClickEventArgs)

    Public Class IndicatorObjectInfoArgs
        Public Property DisplayText As String = ""
    End Class

    ''' <summary>Raised for each shown row; Info.DisplayText is what the row indicator shows.</summary>
    Public Class RowIndicatorCustomDrawEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Info As New IndicatorObjectInfoArgs
        Public Property Handled As Boolean
    End Class

    Public Delegate Sub RowIndicatorCustomDrawEventHandler(sender As Object, e As RowIndicatorCustomDrawEventArgs)

    Public Class GridOptionsView
        Private ReadOnly _changed As Action
        Private _filterRow, _footer, _autoWidth As Boolean
        Friend Sub New(changed As Action)
            _changed = changed
            _autoWidth = True
        End Sub
        ''' <summary>
        ''' This stub has no group panel, so ShowGroupPanel, like GroupPanelText, is only stored and
        ''' changes nothing on screen. DevExpress shows the panel above the column headers.
        ''' </summary>
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowAutoFilterRow As Boolean
            Get
                Return _filterRow
            End Get
            Set(value As Boolean)
                _filterRow = value
                _changed()
            End Set
        End Property
        Public Property ShowFooter As Boolean
            Get
                Return _footer
            End Get
            Set(value As Boolean)
                _footer = value
                _changed()
            End Set
        End Property
        Public Property ColumnAutoWidth As Boolean
            Get
                Return _autoWidth
            End Get
            Set(value As Boolean)
                _autoWidth = value
                _changed()
            End Set
        End Property
    End Class

    Public Class GridOptionsBehavior
        Private ReadOnly _changed As Action
        Private _editable As Boolean = True
        Friend Sub New(changed As Action)
            _changed = changed
        End Sub
        ''' <summary>
        ''' KeepGroupExpandedOnSorting is only stored. In this stub, groups are never collapsed, so
        ''' the setting has no effect.
        ''' </summary>
        Public Property KeepGroupExpandedOnSorting As Boolean
        Public Property Editable As Boolean
            Get
                Return _editable
            End Get
            Set(value As Boolean)
                _editable = value
                _changed()
            End Set
        End Property
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowSort As Boolean = True
    End Class

    ''' <summary>
    ''' This stub shows no context menus, so these three switches are only stored. DevExpress opens
    ''' column, footer and group-panel menus on a right click.
    ''' </summary>
    Public Class GridOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableFooterMenu As Boolean = True
        Public Property EnableGroupPanelMenu As Boolean = True
    End Class

    Public Class GridViewAppearances
        Friend Sub New(changed As EventHandler)
            For Each a In New AppearanceObject() {FocusedCell, FocusedRow, FooterPanel, GroupFooter, GroupPanel, GroupRow,
                                                  HeaderPanel, HideSelectionRow, OddRow, Preview, Row, SelectedRow}
                AddHandler a.Changed, changed
            Next
        End Sub
        Public ReadOnly Property FocusedCell As New AppearanceObject
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property FooterPanel As New AppearanceObject
        Public ReadOnly Property GroupFooter As New AppearanceObject
        Public ReadOnly Property GroupPanel As New AppearanceObject
        Public ReadOnly Property GroupRow As New AppearanceObject
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property HideSelectionRow As New AppearanceObject
        Public ReadOnly Property OddRow As New AppearanceObject
        Public ReadOnly Property Preview As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property SelectedRow As New AppearanceObject
    End Class

    Public Class GridViewPrintAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
    End Class

    ''' <summary>The grid view: data rows, focus, auto-filter, grouping, summaries and events.</summary>
    Public Class GridView
        Inherits ColumnView

        ' One shown line of the DataGridView: a data row, a group header or a group footer.
        Private Structure DisplayLine
            Public Kind As Integer      ' 0 data row, 1 group header, 2 group footer
            Public Index As Integer     ' row handle for data rows, group number otherwise
        End Structure

        Private Structure RowGroup
            Public Start As Integer
            Public Count As Integer
            Public Key As Object
        End Structure

        Private _source As DataView
        Private _rows As New List(Of DataRowView)
        Private _groups As New List(Of RowGroup)
        Private _groupColumn As GridColumn
        Private _rowsDirty As Boolean = True
        Private _pending As DataRowView
        Private _focused As Integer = XtraGrid.GridControl.InvalidRowHandle
        Private _focusedColumn As GridColumn
        Private ReadOnly _filters As New Dictionary(Of String, String)
        Private _sortField As String
        Private _sortDesc As Boolean
        Private _lines As New List(Of DisplayLine)
        Private _displayDirty As Boolean = True
        Private _refreshQueued, _bestFitPending, _showEditorPending, _syncing As Boolean
        Private _columnsBuilt As Boolean
        Private _stripColumns As String

        Public Event RowClick As RowClickEventHandler
        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event ColumnFilterChanged As EventHandler
        Public Event KeyUp As KeyEventHandler
        Public Event CustomDrawRowIndicator As RowIndicatorCustomDrawEventHandler

        Public Sub New()
            OptionsView = New GridOptionsView(AddressOf QueueRefresh)
            OptionsBehavior = New GridOptionsBehavior(AddressOf QueueRefresh)
            Appearance = New GridViewAppearances(Sub() QueueRefresh())
            GroupSummary = New GridGroupSummaryItemCollection(Me)
        End Sub

        Public ReadOnly Property OptionsView As GridOptionsView
        Public ReadOnly Property OptionsBehavior As GridOptionsBehavior
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu
        Public ReadOnly Property Appearance As GridViewAppearances
        ''' <summary>
        ''' AppearancePrint is never read by this stub. In DevExpress, it styles printed and
        ''' exported output.
        ''' </summary>
        Public ReadOnly Property AppearancePrint As New GridViewPrintAppearances
        Public ReadOnly Property GroupSummary As GridGroupSummaryItemCollection
        ''' <summary>
        ''' Rules added to FormatRules are kept but never applied to any cell in this stub.
        ''' DevExpress uses them to format the cells they match.
        ''' </summary>
        Public ReadOnly Property FormatRules As New GridFormatRuleCollection
        Public Property ColumnPanelRowHeight As Integer = -1
        Public Property IndicatorWidth As Integer = -1
        Public Property GroupPanelText As String = ""

        ' ---- binding ----

        Friend Overrides Sub OnGridControlChanged(old As GridControl)
            If old IsNot Nothing Then
                Dim og As DxDataGridView = old.Grid
                RemoveHandler og.CurrentCellChanged, AddressOf Grid_CurrentCellChanged
                RemoveHandler og.CellMouseClick, AddressOf Grid_CellMouseClick
                RemoveHandler og.KeyUp, AddressOf Grid_KeyUp
                RemoveHandler og.KeyDown, AddressOf Grid_KeyDown
                RemoveHandler og.ColumnHeaderMouseClick, AddressOf Grid_ColumnHeaderMouseClick
                RemoveHandler og.CellEndEdit, AddressOf Grid_CellEndEdit
                RemoveHandler og.ColumnWidthChanged, AddressOf Grid_LayoutChanged
                RemoveHandler og.Scroll, AddressOf Grid_LayoutChanged
                RemoveHandler og.SizeChanged, AddressOf Grid_LayoutChanged
                RemoveHandler og.HandleReady, AddressOf Grid_HandleReady
            End If
            Dim gc As GridControl = GridControl
            If gc Is Nothing Then Return
            Dim g As DxDataGridView = gc.Grid
            AddHandler g.CurrentCellChanged, AddressOf Grid_CurrentCellChanged
            AddHandler g.CellMouseClick, AddressOf Grid_CellMouseClick
            AddHandler g.KeyUp, AddressOf Grid_KeyUp
            AddHandler g.KeyDown, AddressOf Grid_KeyDown
            AddHandler g.ColumnHeaderMouseClick, AddressOf Grid_ColumnHeaderMouseClick
            AddHandler g.CellEndEdit, AddressOf Grid_CellEndEdit
            AddHandler g.ColumnWidthChanged, AddressOf Grid_LayoutChanged
            AddHandler g.Scroll, AddressOf Grid_LayoutChanged
            AddHandler g.SizeChanged, AddressOf Grid_LayoutChanged
            AddHandler g.HandleReady, AddressOf Grid_HandleReady
            gc.FilterStrip.View = Me
            gc.Footer.View = Me
            gc.Footer.Grid = g
            If gc.DataSource IsNot Nothing Then SetDataSource(gc.DataSource)
            QueueRefresh()
        End Sub

        Friend Overrides Sub SetDataSource(source As Object)
            If _source IsNot Nothing Then RemoveHandler _source.ListChanged, AddressOf Source_ListChanged
            _source = TryCast(source, DataView)
            If _source Is Nothing AndAlso TypeOf source Is DataTable Then _source = DirectCast(source, DataTable).DefaultView
            If _source IsNot Nothing Then AddHandler _source.ListChanged, AddressOf Source_ListChanged
            _pending = Nothing
            Dim focusedField As String = If(_focusedColumn IsNot Nothing, _focusedColumn.FieldName, Nothing)
            Dim cols As New List(Of GridColumn)
            If _source IsNot Nothing Then
                For Each dc As DataColumn In _source.Table.Columns
                    cols.Add(New GridColumn(Me, dc.ColumnName, dc.DataType))
                Next
            End If
            ' Each binding replaces every column with new ones, one per data column. Caption,
            ' Visible, GroupIndex, DisplayFormat, filter condition and summary settings made on
            ' the old columns are therefore lost. DevExpress keeps a view's existing columns when
            ' the DataSource changes.
            Columns.Reset(cols)
            _focusedColumn = If(focusedField IsNot Nothing, Columns(focusedField), Nothing)
            _columnsBuilt = False
            _rowsDirty = True
            EnsureRows()
            Dim f As Integer = _focused
            If f = XtraGrid.GridControl.InvalidRowHandle OrElse f >= 0 Then
                f = If(_rows.Count = 0, XtraGrid.GridControl.InvalidRowHandle, Math.Max(0, Math.Min(f, _rows.Count - 1)))
            End If
            QueueRefresh()
            SetFocused(f)
        End Sub

        Private Sub Source_ListChanged(sender As Object, e As System.ComponentModel.ListChangedEventArgs)
            _rowsDirty = True
            QueueRefresh()
        End Sub

        Friend Overrides Sub OnColumnChanged(rowsAffected As Boolean)
            If rowsAffected Then _rowsDirty = True
            QueueRefresh()
        End Sub

        ' ---- the rows shown ----

        Private Sub EnsureRows()
            If Not _rowsDirty Then Return
            _rowsDirty = False
            Dim focusedRow As DataRow = If(_focused >= 0 AndAlso _focused < _rows.Count, _rows(_focused).Row, Nothing)
            Dim rows As New List(Of DataRowView)
            Dim newRow As DataRowView = Nothing
            If _source IsNot Nothing Then
                For i As Integer = 0 To _source.Count - 1
                    Dim drv As DataRowView = _source(i)
                    If drv.IsNew Then
                        newRow = drv
                    ElseIf PassesFilter(drv) Then
                        rows.Add(drv)
                    End If
                Next
            End If
            Dim sortCol As GridColumn = If(_sortField IsNot Nothing, Columns(_sortField), Nothing)
            If sortCol IsNot Nothing Then
                Dim f As String = sortCol.FieldName
                If _sortDesc Then
                    rows = rows.OrderByDescending(Function(r) r(f), ValueComparer.Instance).ToList()
                Else
                    rows = rows.OrderBy(Function(r) r(f), ValueComparer.Instance).ToList()
                End If
            End If
            ' Only the column with the lowest GroupIndex of 0 or more groups the rows, so this
            ' stub makes one level of groups. DevExpress nests a level for each grouped column.
            ' For example, with GroupIndex 0 on one column and 1 on another, only the first column
            ' groups here.
            _groupColumn = Nothing
            For Each c As GridColumn In Columns
                If c.GroupIndex >= 0 AndAlso (_groupColumn Is Nothing OrElse c.GroupIndex < _groupColumn.GroupIndex) Then _groupColumn = c
            Next
            _groups.Clear()
            If _groupColumn IsNot Nothing Then
                Dim gf As String = _groupColumn.FieldName
                rows = rows.OrderBy(Function(r) r(gf), ValueComparer.Instance).ToList()
                For i As Integer = 0 To rows.Count - 1
                    Dim key As Object = rows(i)(gf)
                    If _groups.Count = 0 OrElse ValueComparer.Instance.Compare(_groups(_groups.Count - 1).Key, key) <> 0 Then
                        _groups.Add(New RowGroup With {.Start = i, .Count = 0, .Key = key})
                    End If
                    Dim last As RowGroup = _groups(_groups.Count - 1)
                    last.Count += 1
                    _groups(_groups.Count - 1) = last
                Next
            End If
            If newRow IsNot Nothing Then rows.Add(newRow)
            _rows = rows
            If focusedRow IsNot Nothing Then
                Dim idx As Integer = _rows.FindIndex(Function(r) r.Row Is focusedRow)
                If idx >= 0 Then _focused = idx
            End If
            If _focused >= _rows.Count Then _focused = If(_rows.Count > 0, _rows.Count - 1, XtraGrid.GridControl.InvalidRowHandle)
        End Sub

        Private Function PassesFilter(drv As DataRowView) As Boolean
            For Each kv In _filters
                If kv.Value = "" Then Continue For
                Dim col As GridColumn = Columns(kv.Key)
                If col Is Nothing Then Continue For
                Dim value As Object = drv(col.FieldName)
                Dim raw As String = If(value Is Nothing OrElse TypeOf value Is DBNull, "", Convert.ToString(value, CultureInfo.CurrentCulture))
                Dim shown As String = col.DisplayFormat.GetDisplayText(value)
                Dim cond As AutoFilterCondition = col.OptionsFilter.AutoFilterCondition
                If cond = AutoFilterCondition.Default Then cond = If(col.ColumnType Is GetType(String), AutoFilterCondition.BeginsWith, AutoFilterCondition.Equals)
                If Not (Matches(raw, kv.Value, cond) OrElse Matches(shown, kv.Value, cond)) Then Return False
            Next
            Return True
        End Function

        Private Shared Function Matches(text As String, filter As String, cond As AutoFilterCondition) As Boolean
            Dim ci As CompareInfo = CultureInfo.CurrentCulture.CompareInfo
            Select Case cond
                Case AutoFilterCondition.Contains
                    Return ci.IndexOf(text, filter, CompareOptions.IgnoreCase) >= 0
                ' Like is treated as a plain case-insensitive prefix match, and wildcard
                ' characters in the filter text are compared as ordinary characters. In
                ' DevExpress, Like patterns interpret wildcards.
                Case AutoFilterCondition.BeginsWith, AutoFilterCondition.Like
                    Return ci.IsPrefix(text, filter, CompareOptions.IgnoreCase)
                Case AutoFilterCondition.EndsWith
                    Return ci.IsSuffix(text, filter, CompareOptions.IgnoreCase)
                Case Else
                    Return ci.Compare(text, filter, CompareOptions.IgnoreCase) = 0
            End Select
        End Function

        Private Class ValueComparer
            Implements IComparer(Of Object)
            Public Shared ReadOnly Instance As New ValueComparer
            Public Function Compare(x As Object, y As Object) As Integer Implements IComparer(Of Object).Compare
                Dim xn As Boolean = x Is Nothing OrElse TypeOf x Is DBNull
                Dim yn As Boolean = y Is Nothing OrElse TypeOf y Is DBNull
                If xn OrElse yn Then Return If(xn, If(yn, 0, -1), 1)
                If x.GetType() Is y.GetType() AndAlso TypeOf x Is IComparable Then Return DirectCast(x, IComparable).CompareTo(y)
                Return String.Compare(Convert.ToString(x), Convert.ToString(y), StringComparison.CurrentCulture)
            End Function
        End Class

        ' ---- the data API ----

        ''' <summary>The number of data rows shown (after the auto-filter).</summary>
        Public ReadOnly Property RowCount As Integer
            Get
                ' Here RowCount counts only data rows, including an added row not yet ended. In
                ' DevExpress, RowCount also counts the group rows shown, and DataRowCount counts
                ' only data rows.
                EnsureRows()
                Return _rows.Count
            End Get
        End Property

        ''' <summary>Like RowCount, less a row added by AddNewRow and not yet ended.</summary>
        Public ReadOnly Property DataRowCount As Integer
            Get
                EnsureRows()
                Return _rows.Count - If(_pending IsNot Nothing AndAlso _pending.IsNew, 1, 0)
            End Get
        End Property

        ''' <summary>The value of a shown row's field; Nothing for an unknown field or handle.</summary>
        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            EnsureRows()
            If rowHandle < 0 OrElse rowHandle >= _rows.Count OrElse fieldName Is Nothing Then Return Nothing
            If Not _source.Table.Columns.Contains(fieldName) Then Return Nothing
            Return _rows(rowHandle)(fieldName)
        End Function

        ''' <summary>The text a cell shows (its value in the column's DisplayFormat).</summary>
        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            If column Is Nothing Then Return ""
            Return column.DisplayFormat.GetDisplayText(GetRowCellValue(rowHandle, column.FieldName))
        End Function

        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            EnsureRows()
            If column Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= _rows.Count Then Return
            Dim dc As DataColumn = _source.Table.Columns(column.FieldName)
            If dc Is Nothing Then Return
            If value Is Nothing OrElse (TypeOf value Is String AndAlso CStr(value) = "" AndAlso dc.DataType IsNot GetType(String)) Then
                value = DBNull.Value
            End If
            _rows(rowHandle)(dc.ColumnName) = value
            _rowsDirty = True
            QueueRefresh()
        End Sub

        ''' <summary>The handle of the row at a position of the data source.</summary>
        Public Function GetRowHandle(dataSourceIndex As Integer) As Integer
            If _source Is Nothing OrElse dataSourceIndex < 0 OrElse dataSourceIndex >= _source.Count Then Return XtraGrid.GridControl.InvalidRowHandle
            EnsureRows()
            Dim row As DataRow = _source(dataSourceIndex).Row
            Dim h As Integer = _rows.FindIndex(Function(r) r.Row Is row)
            Return If(h >= 0, h, XtraGrid.GridControl.InvalidRowHandle)
        End Function

        ''' <summary>Starts a new row at the end of the bound data; UpdateCurrentRow ends it.</summary>
        Public Sub AddNewRow()
            If _source Is Nothing Then Return
            If _pending IsNot Nothing AndAlso _pending.IsNew Then _pending.EndEdit()
            _pending = _source.AddNew()
            _rowsDirty = True
            EnsureRows()
            QueueRefresh()
            ' The new row gets an ordinary row handle, the last one, in this stub. DevExpress
            ' focuses a row added by AddNewRow under GridControl.NewItemRowHandle until it is
            ' ended.
            SetFocused(_rows.Count - 1)
        End Sub

        Public Sub UpdateCurrentRow()
            If _pending IsNot Nothing Then
                If _pending.IsNew Then _pending.EndEdit()
                _pending = Nothing
            End If
            _rowsDirty = True
            QueueRefresh()
        End Sub

        Public Sub DeleteRow(rowHandle As Integer)
            EnsureRows()
            If rowHandle < 0 OrElse rowHandle >= _rows.Count Then Return
            Dim drv As DataRowView = _rows(rowHandle)
            If drv Is _pending AndAlso drv.IsNew Then
                drv.CancelEdit()
                _pending = Nothing
            Else
                drv.Delete()
            End If
            _rowsDirty = True
            QueueRefresh()
        End Sub

        Public Sub UpdateSummary()
            QueueRefresh()
        End Sub

        ''' <summary>Sum of a field over the shown rows (group: a group's rows; -1: all).</summary>
        Friend Function ComputeSummary(fieldName As String, kind As DevExpress.Data.SummaryItemType, group As Integer) As Object
            ' Only Sum gives a value in this stub. Count, Min, Max, Average and any other summary
            ' type return Nothing, so footers and group footers stay blank for them. DevExpress
            ' computes all of these types.
            If kind <> DevExpress.Data.SummaryItemType.Sum Then Return Nothing
            EnsureRows()
            If _source Is Nothing OrElse Not _source.Table.Columns.Contains(fieldName) Then Return Nothing
            Dim first As Integer = 0, count As Integer = _rows.Count
            If group >= 0 Then
                first = _groups(group).Start
                count = _groups(group).Count
            End If
            Dim total As Decimal = 0D
            For i As Integer = first To first + count - 1
                Dim v As Object = _rows(i)(fieldName)
                If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
                Try
                    total += Convert.ToDecimal(v, CultureInfo.CurrentCulture)
                Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                End Try
            Next
            Return total
        End Function

        Friend Shared Function FormatSummary(format As String, value As Object) As String
            If value Is Nothing Then Return ""
            If String.IsNullOrEmpty(format) Then Return Convert.ToString(value, CultureInfo.CurrentCulture)
            Try
                If format.Contains("{") Then Return String.Format(format, value)
                Return DirectCast(value, IFormattable).ToString(format, CultureInfo.CurrentCulture)
            Catch ex As FormatException
                Return Convert.ToString(value, CultureInfo.CurrentCulture)
            End Try
        End Function

        ' ---- focus ----

        ''' <summary>The focused row: a row handle (0 = first shown row), or a negative handle such as
        ''' GridControl.AutoFilterRowHandle. Setting it raises FocusedRowChanged.</summary>
        <Browsable(False)>
        Public Property FocusedRowHandle As Integer
            Get
                EnsureRows()
                Return _focused
            End Get
            Set(value As Integer)
                EnsureRows()
                If value >= 0 Then value = If(_rows.Count = 0, XtraGrid.GridControl.InvalidRowHandle, Math.Min(value, _rows.Count - 1))
                SetFocused(value)
            End Set
        End Property

        <Browsable(False)>
        Public Property FocusedColumn As GridColumn
            Get
                Return _focusedColumn
            End Get
            Set(value As GridColumn)
                ' Setting FocusedColumn only records the column here. The DataGridView's current
                ' cell does not move until SyncSelection or the next refresh runs, and even then
                ' SyncSelection keeps the current cell column. DevExpress moves cell focus at
                ' once.
                _focusedColumn = value
            End Set
        End Property

        Private Sub SetFocused(handle As Integer)
            If handle = _focused Then Return
            Dim prev As Integer = _focused
            _focused = handle
            SyncSelection()
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, handle))
        End Sub

        Public Sub Focus()
            Dim gc As GridControl = GridControl
            If gc IsNot Nothing AndAlso gc.CanFocus Then gc.Grid.Focus()
        End Sub

        ''' <summary>With the auto-filter row focused, puts the caret in FocusedColumn's filter cell.</summary>
        Public Sub ShowEditor()
            ' In this stub, ShowEditor acts only when the auto-filter row is focused; for data
            ' rows it does nothing. DevExpress opens the in-place editor of the focused cell in
            ' any row.
            If _focused <> XtraGrid.GridControl.AutoFilterRowHandle Then Return
            _showEditorPending = True
            If Not _displayDirty Then ApplyShowEditor() Else QueueRefresh()
        End Sub

        Private Sub ApplyShowEditor()
            _showEditorPending = False
            Dim gc As GridControl = GridControl
            If gc Is Nothing OrElse Not gc.FilterStrip.Visible Then Return
            gc.FilterStrip.FocusBox(If(_focusedColumn IsNot Nothing, _focusedColumn.FieldName, Nothing))
        End Sub

        ' ---- auto-filter ----

        Friend Sub SetFilterText(field As String, text As String)
            _filters(field) = text
            _rowsDirty = True
            QueueRefresh()
            RaiseEvent ColumnFilterChanged(Me, EventArgs.Empty)
        End Sub

        Public Overrides Sub ClearColumnsFilter()
            If Not _filters.Values.Any(Function(t) t <> "") Then Return
            _filters.Clear()
            _rowsDirty = True
            If GridControl IsNot Nothing Then GridControl.FilterStrip.SetTexts(_filters)
            QueueRefresh()
            RaiseEvent ColumnFilterChanged(Me, EventArgs.Empty)
        End Sub

        Friend Sub FilterBoxEntered(field As String)
            _focusedColumn = Columns(field)
            SetFocused(XtraGrid.GridControl.AutoFilterRowHandle)
        End Sub

        Friend Function LeaveFilterRow() As Boolean
            EnsureRows()
            If _rows.Count = 0 Then Return False
            GridControl.Grid.Focus()
            SetFocused(0)
            Return True
        End Function

        ' ---- grouping, layout ----

        Public Sub ExpandAllGroups()
            QueueRefresh()   ' groups are always shown expanded
        End Sub

        Public Sub BestFitColumns()
            _bestFitPending = True
            QueueRefresh()
        End Sub

        ''' <summary>Writes the shown columns and rows to an Excel 97-2003 (.xls) file through NPOI:
        ''' the captions in the first row, then each row, numbers as numbers and other values as
        ''' shown.</summary>
        Public Sub ExportToXls(filePath As String)
            EnsureRows()
            ' The export writes a flat table of the shown data rows. The grouping column is
            ' included here even though the grid hides it, while group rows, group footers, the
            ' footer and appearance formatting are left out. DevExpress's own exporter writes the
            ' grid much as it is displayed.
            Dim shown = Columns.Where(Function(c) c.Visible).ToList()
            Dim book As New NPOI.HSSF.UserModel.HSSFWorkbook()
            Dim sheet = book.CreateSheet("Sheet1")
            Dim header = sheet.CreateRow(0)
            For c As Integer = 0 To shown.Count - 1
                header.CreateCell(c).SetCellValue(shown(c).Caption)
            Next
            For h As Integer = 0 To _rows.Count - 1
                Dim row = sheet.CreateRow(h + 1)
                For c As Integer = 0 To shown.Count - 1
                    Dim v As Object = GetRowCellValue(h, shown(c).FieldName)
                    If TypeOf v Is Double OrElse TypeOf v Is Decimal OrElse TypeOf v Is Integer OrElse TypeOf v Is Long Then
                        row.CreateCell(c).SetCellValue(CDbl(v))
                    Else
                        row.CreateCell(c).SetCellValue(GetRowCellDisplayText(h, shown(c)))
                    End If
                Next
            Next
            Using f As New IO.FileStream(filePath, IO.FileMode.Create)
                book.Write(f)
            End Using
        End Sub

        ' ---- drawing the DataGridView ----

        Friend Overrides Sub QueueRefresh()
            _displayDirty = True
            Dim gc As GridControl = GridControl
            If _refreshQueued OrElse gc Is Nothing OrElse Not gc.IsHandleCreated Then Return
            _refreshQueued = True
            gc.BeginInvoke(New MethodInvoker(AddressOf RefreshDisplay))
        End Sub

        Friend Overrides Sub RefreshDisplay()
            _refreshQueued = False
            Dim gc As GridControl = GridControl
            If gc Is Nothing OrElse Not gc.IsHandleCreated Then Return
            EnsureRows()
            Dim g As DxDataGridView = gc.Grid
            _syncing = True
            Try
                If Not _columnsBuilt Then BuildColumns(g)
                For i As Integer = 0 To Columns.Count - 1
                    g.Columns(i).Visible = Columns(i).Visible AndAlso Columns(i) IsNot _groupColumn
                    g.Columns(i).HeaderText = Columns(i).Caption
                Next
                ApplyAppearance(g)
                g.ReadOnly = Not OptionsBehavior.Editable
                g.Rows.Clear()
                BuildLines()
                Dim rows As New List(Of DataGridViewRow)(_lines.Count)
                For Each line In _lines
                    rows.Add(MakeRow(g, line))
                Next
                g.Rows.AddRange(rows.ToArray())
                If _bestFitPending Then BestFit(g)
                _displayDirty = False
                SyncSelection()
            Finally
                _syncing = False
            End Try
            gc.FilterStrip.Visible = OptionsView.ShowAutoFilterRow
            Dim shown As String = String.Join(vbTab, g.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).Select(Function(c) c.Name))
            If shown <> _stripColumns Then
                _stripColumns = shown
                gc.FilterStrip.Rebuild(g, _filters)
            End If
            gc.FilterStrip.Arrange(g)
            gc.Footer.Visible = OptionsView.ShowFooter
            gc.Footer.Font = If(Appearance.FooterPanel.Font, g.DefaultCellStyle.Font)
            gc.Footer.Height = gc.Footer.Font.Height + 8
            gc.Footer.Invalidate()
            If _showEditorPending Then ApplyShowEditor()
        End Sub

        Private Sub BuildColumns(g As DataGridView)
            g.Columns.Clear()
            For Each c As GridColumn In Columns
                Dim dc As DataGridViewColumn
                If c.ColumnType Is GetType(Boolean) Then
                    dc = New DataGridViewCheckBoxColumn()
                Else
                    dc = New DataGridViewTextBoxColumn()
                End If
                dc.Name = c.FieldName
                dc.HeaderText = c.Caption
                dc.SortMode = DataGridViewColumnSortMode.Programmatic
                If IsNumericType(c.ColumnType) Then dc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                g.Columns.Add(dc)
            Next
            _columnsBuilt = True
        End Sub

        Private Shared Function IsNumericType(t As Type) As Boolean
            Return t Is GetType(Decimal) OrElse t Is GetType(Double) OrElse t Is GetType(Single) OrElse t Is GetType(Integer) OrElse
                t Is GetType(Long) OrElse t Is GetType(Short) OrElse t Is GetType(Byte)
        End Function

        ''' <summary>
        ''' Only Row and HeaderPanel fonts and the FocusedRow back color are read here; FooterPanel
        ''' and GroupRow fonts are read elsewhere. OddRow, SelectedRow, Preview and the other
        ''' appearances only queue a refresh when they change. When a FocusedRow back color is set,
        ''' the selection text becomes ControlText rather than FocusedRow's fore color.
        ''' </summary>
        Private Sub ApplyAppearance(g As DataGridView)
            If Appearance.Row.Font IsNot Nothing Then g.DefaultCellStyle.Font = Appearance.Row.Font
            If Appearance.HeaderPanel.Font IsNot Nothing Then g.ColumnHeadersDefaultCellStyle.Font = Appearance.HeaderPanel.Font
            Dim fb As Color = Appearance.FocusedRow.BackColor
            g.DefaultCellStyle.SelectionBackColor = If(fb.IsEmpty, SystemColors.Highlight, fb)
            g.DefaultCellStyle.SelectionForeColor = If(fb.IsEmpty, SystemColors.HighlightText, SystemColors.ControlText)
            g.RowHeadersWidth = If(IndicatorWidth > 0, IndicatorWidth + 8, 30)
            If ColumnPanelRowHeight > 0 Then g.ColumnHeadersHeight = ColumnPanelRowHeight
            g.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            For Each c As GridColumn In Columns
                Dim dc As DataGridViewColumn = g.Columns(c.FieldName)
                dc.HeaderCell.SortGlyphDirection = If(c.FieldName = _sortField, If(_sortDesc, SortOrder.Descending, SortOrder.Ascending), SortOrder.None)
            Next
        End Sub

        Private Sub BuildLines()
            _lines.Clear()
            If _groupColumn Is Nothing Then
                For h As Integer = 0 To _rows.Count - 1
                    _lines.Add(New DisplayLine With {.Kind = 0, .Index = h})
                Next
                Return
            End If
            Dim inGroups As Integer = 0
            For gi As Integer = 0 To _groups.Count - 1
                _lines.Add(New DisplayLine With {.Kind = 1, .Index = gi})
                For h As Integer = _groups(gi).Start To _groups(gi).Start + _groups(gi).Count - 1
                    _lines.Add(New DisplayLine With {.Kind = 0, .Index = h})
                Next
                If GroupSummary.Count > 0 Then _lines.Add(New DisplayLine With {.Kind = 2, .Index = gi})
                inGroups += _groups(gi).Count
            Next
            For h As Integer = inGroups To _rows.Count - 1   ' a row being added, outside the groups
                _lines.Add(New DisplayLine With {.Kind = 0, .Index = h})
            Next
        End Sub

        Private Function LineHandle(line As DisplayLine) As Integer
            Select Case line.Kind
                Case 0 : Return line.Index
                Case 1 : Return -(line.Index + 1)
                Case Else : Return XtraGrid.GridControl.InvalidRowHandle
            End Select
        End Function

        Private Function MakeRow(g As DataGridView, line As DisplayLine) As DataGridViewRow
            Dim r As New DataGridViewRow()
            If line.Kind = 0 Then
                r.CreateCells(g)
                Dim drv As DataRowView = _rows(line.Index)
                For i As Integer = 0 To Columns.Count - 1
                    If Not g.Columns(i).Visible Then Continue For
                    Dim v As Object = drv(Columns(i).FieldName)
                    If TypeOf g.Columns(i) Is DataGridViewCheckBoxColumn Then
                        r.Cells(i).Value = If(TypeOf v Is Boolean, v, False)
                    Else
                        r.Cells(i).Value = Columns(i).DisplayFormat.GetDisplayText(v)
                    End If
                Next
            Else
                For i As Integer = 0 To Columns.Count - 1
                    r.Cells.Add(New DataGridViewTextBoxCell())
                Next
                r.ReadOnly = True
                r.DefaultCellStyle.BackColor = SystemColors.Control
                Dim grp As RowGroup = _groups(line.Index)
                If line.Kind = 1 Then
                    r.DefaultCellStyle.Font = New Font(If(Appearance.GroupRow.Font, g.DefaultCellStyle.Font), FontStyle.Bold)
                    Dim firstShown As Integer = Enumerable.Range(0, Columns.Count).FirstOrDefault(Function(i) g.Columns(i).Visible)
                    r.Cells(firstShown).Value = _groupColumn.Caption & ": " & _groupColumn.DisplayFormat.GetDisplayText(grp.Key)
                Else
                    For Each item As GridGroupSummaryItem In GroupSummary
                        ' The item may name a column of an earlier binding: columns are found by field name.
                        Dim col As GridColumn = Columns(If(item.ShowInGroupColumnFooter IsNot Nothing, item.ShowInGroupColumnFooter.FieldName, item.FieldName))
                        If col Is Nothing Then Continue For
                        Dim idx As Integer = Columns.ToList().IndexOf(col)
                        r.Cells(idx).Value = FormatSummary(item.DisplayFormat, ComputeSummary(item.FieldName, item.SummaryType, line.Index))
                        r.Cells(idx).Style.Alignment = DataGridViewContentAlignment.MiddleRight
                    Next
                End If
            End If
            Dim e As New RowIndicatorCustomDrawEventArgs(LineHandle(line))
            RaiseEvent CustomDrawRowIndicator(Me, e)
            r.HeaderCell.Value = e.Info.DisplayText
            Return r
        End Function

        Private Sub BestFit(g As DataGridView)
            _bestFitPending = False
            Dim cellFont As Font = g.DefaultCellStyle.Font
            Dim headFont As Font = If(g.ColumnHeadersDefaultCellStyle.Font, cellFont)
            For Each dc As DataGridViewColumn In g.Columns
                If Not dc.Visible Then Continue For
                Dim w As Integer = TextRenderer.MeasureText(dc.HeaderText, headFont).Width + 24
                Dim n As Integer = Math.Min(g.Rows.Count, 500)
                For i As Integer = 0 To n - 1
                    Dim v As Object = g.Rows(i).Cells(dc.Index).Value
                    If TypeOf v Is String Then w = Math.Max(w, TextRenderer.MeasureText(CStr(v), cellFont).Width + 10)
                Next
                If OptionsView.ColumnAutoWidth Then dc.FillWeight = w Else dc.Width = w
            Next
        End Sub

        Private Sub SyncSelection()
            Dim gc As GridControl = GridControl
            If gc Is Nothing OrElse _displayDirty Then Return
            Dim g As DxDataGridView = gc.Grid
            Dim idx As Integer = -1
            For i As Integer = 0 To _lines.Count - 1
                If LineHandle(_lines(i)) = _focused AndAlso _lines(i).Kind <> 2 Then idx = i : Exit For
            Next
            Dim was As Boolean = _syncing
            _syncing = True
            Try
                If idx < 0 Then
                    g.ClearSelection()
                    If g.CurrentCell IsNot Nothing AndAlso Not g.IsCurrentCellInEditMode Then g.CurrentCell = Nothing
                Else
                    Dim col As Integer = g.CurrentCellAddress.X
                    If col < 0 OrElse Not g.Columns(col).Visible Then
                        col = Enumerable.Range(0, g.Columns.Count).FirstOrDefault(Function(i) g.Columns(i).Visible)
                    End If
                    If g.Columns.Count > 0 AndAlso g.Columns(col).Visible Then
                        g.CurrentCell = g.Rows(idx).Cells(col)
                        g.Rows(idx).Selected = True
                    End If
                End If
            Finally
                _syncing = was
            End Try
        End Sub

        ' ---- DataGridView events ----

        Private Function HandleAtLine(index As Integer) As Integer
            If _displayDirty OrElse index < 0 OrElse index >= _lines.Count Then Return XtraGrid.GridControl.InvalidRowHandle
            Return LineHandle(_lines(index))
        End Function

        Private Sub Grid_HandleReady(sender As Object, e As EventArgs)
            SyncSelection()
        End Sub

        Private Sub Grid_CurrentCellChanged(sender As Object, e As EventArgs)
            Dim g As DxDataGridView = DirectCast(sender, DxDataGridView)
            If _syncing OrElse _displayDirty OrElse g.Suppress Then Return
            If g.CurrentCellAddress.Y < 0 Then Return
            Dim gc As GridColumn = If(g.CurrentCellAddress.X >= 0 AndAlso g.CurrentCellAddress.X < Columns.Count, Columns(g.CurrentCellAddress.X), Nothing)
            If gc IsNot Nothing Then _focusedColumn = gc
            SetFocused(HandleAtLine(g.CurrentCellAddress.Y))
        End Sub

        Private Sub Grid_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.RowIndex < 0 Then Return
            Dim h As Integer = HandleAtLine(e.RowIndex)
            If h <> _focused AndAlso h <> XtraGrid.GridControl.InvalidRowHandle Then SetFocused(h)
            RaiseEvent RowClick(Me, New RowClickEventArgs(New MouseEventArgs(e.Button, e.Clicks, e.X, e.Y, e.Delta), h))
        End Sub

        Private Sub Grid_KeyUp(sender As Object, e As KeyEventArgs)
            RaiseEvent KeyUp(Me, e)
        End Sub

        Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs)
            Dim g As DataGridView = DirectCast(sender, DataGridView)
            If e.KeyCode = Keys.Up AndAlso g.CurrentCellAddress.Y <= 0 AndAlso OptionsView.ShowAutoFilterRow AndAlso Not e.Handled Then
                If GridControl.FilterStrip.FocusBox(If(_focusedColumn IsNot Nothing, _focusedColumn.FieldName, Nothing)) Then e.Handled = True
            End If
        End Sub

        ''' <summary>
        ''' Clicking a header sorts by that one column, and a second click on the same header
        ''' reverses the direction. Modifier keys are not checked, so this stub has no multi-column
        ''' sort and no way to clear sorting by click, unlike DevExpress.
        ''' </summary>
        Private Sub Grid_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If Not OptionsCustomization.AllowSort OrElse e.Button <> MouseButtons.Left OrElse e.ColumnIndex < 0 Then Return
            Dim f As String = Columns(e.ColumnIndex).FieldName
            If _sortField = f Then
                _sortDesc = Not _sortDesc
            Else
                _sortField = f
                _sortDesc = False
            End If
            _rowsDirty = True
            QueueRefresh()
        End Sub

        Private Sub Grid_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs)
            Dim h As Integer = HandleAtLine(e.RowIndex)
            If h < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim g As DataGridView = DirectCast(sender, DataGridView)
            Try
                SetRowCellValue(h, Columns(e.ColumnIndex), g.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            Catch ex As Exception When TypeOf ex Is ArgumentException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException
                QueueRefresh()   ' a value the column cannot hold: the old value is shown again
            End Try
        End Sub

        Private Sub Grid_LayoutChanged(sender As Object, e As EventArgs)
            Dim gc As GridControl = GridControl
            If gc Is Nothing Then Return
            gc.FilterStrip.Arrange(gc.Grid)
            gc.Footer.Invalidate()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Registrator
    ''' <summary>The program imports this namespace without using a type from it.</summary>
    Public NotInheritable Class RegistratorPlaceholder
        Private Sub New()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.BandedGrid
    ''' <summary>The program imports this namespace without using a type from it.</summary>
    Public NotInheritable Class BandedGridPlaceholder
        Private Sub New()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Card
    ''' <summary>The program imports this namespace without using a type from it.</summary>
    Public NotInheritable Class CardPlaceholder
        Private Sub New()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
    ''' <summary>The program imports this namespace without using a type from it.</summary>
    Public NotInheritable Class ViewInfoPlaceholder
        Private Sub New()
        End Sub
    End Class
End Namespace
