' Stand-in for DevExpress.XtraReports.UI (report layout): report controls, bands, bindings and
' summaries. Style properties a control leaves unset (font, colours, borders, padding,
' alignment) come from its parent, as in DevExpress.

Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI

    ''' <summary>
    ''' Only these five functions exist in this stub; the DevExpress SummaryFunc enumeration also
    ''' offers others, such as Min and Max.
    ''' </summary>
    Public Enum SummaryFunc
        Sum
        Count
        Avg
        RunningSum
        RecordNumber
    End Enum

    Public Enum SummaryRunning
        None
        Group
        Page
        Report
    End Enum

    ''' <summary>A total computed over the rows of a group, page or the whole report.</summary>
    Public Class XRSummary
        Public Property Func As SummaryFunc = SummaryFunc.Sum
        Public Property Running As SummaryRunning = SummaryRunning.None
        Public Property FormatString As String = ""

        Public Sub New()
        End Sub

        Public Sub New(running As SummaryRunning, func As SummaryFunc, formatString As String)
            Me.Running = running
            Me.Func = func
            Me.FormatString = formatString
        End Sub
    End Class

    ''' <summary>Binds a control property (Text) to a field, written "Query.Field" or "Field".</summary>
    Public Class XRBinding
        Public ReadOnly Property PropertyName As String
        Public ReadOnly Property DataSource As Object
        Public ReadOnly Property DataMember As String
        Public ReadOnly Property FormatString As String

        Public Sub New(propertyName As String, dataSource As Object, dataMember As String)
            Me.New(propertyName, dataSource, dataMember, "")
        End Sub

        Public Sub New(propertyName As String, dataSource As Object, dataMember As String, formatString As String)
            Me.PropertyName = propertyName
            Me.DataSource = dataSource
            Me.DataMember = dataMember
            Me.FormatString = formatString
        End Sub
    End Class

    ''' <summary>Designer flags; held only.</summary>
    Public Class StylePriority
        Public Property UseFont As Boolean = True
        Public Property UseForeColor As Boolean = True
        Public Property UseBackColor As Boolean = True
        Public Property UseBorders As Boolean = True
        Public Property UseBorderDashStyle As Boolean = True
        Public Property UseTextAlignment As Boolean = True
        Public Property UsePadding As Boolean = True
    End Class

    ''' <summary>Child list of a report control: whatever is added gets the owner as its Parent.</summary>
    Public Class XRCollection(Of T As XRControl)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Private ReadOnly _owner As XRControl

        Friend Sub New(owner As XRControl)
            _owner = owner
        End Sub

        Public Sub AddRange(items As IEnumerable(Of T))
            For Each x In items
                Add(x)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            item.Parent = _owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class XRControl
        Inherits System.ComponentModel.Component

        Friend Shared ReadOnly DefaultFont As New Font("Times New Roman", 9.75F)

        Private _font As Font
        Private _foreColor As Color = Color.Empty
        Private _backColor As Color = Color.Empty
        Private _borders As BorderSide?
        Private _borderDashStyle As BorderDashStyle?
        Private _padding As PaddingInfo?
        Private _textAlignment As TextAlignment?

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public Property LocationFloat As DevExpress.Utils.PointFloat
        Public Property SizeF As SizeF
        Public ReadOnly Property StylePriority As New StylePriority
        Public ReadOnly Property DataBindings As New List(Of XRBinding)
        Public ReadOnly Property Controls As XRCollection(Of XRControl)
        Public Property Parent As XRControl

        Public Sub New()
            Controls = New XRCollection(Of XRControl)(Me)
        End Sub

        Public Property HeightF As Single
            Get
                Return SizeF.Height
            End Get
            Set(value As Single)
                SizeF = New SizeF(SizeF.Width, value)
            End Set
        End Property

        Public Property WidthF As Single
            Get
                Return SizeF.Width
            End Get
            Set(value As Single)
                SizeF = New SizeF(value, SizeF.Height)
            End Set
        End Property

        Public Property Font As Font
            Get
                If _font IsNot Nothing Then Return _font
                If Parent IsNot Nothing Then Return Parent.Font
                Return DefaultFont
            End Get
            Set(value As Font)
                _font = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                If Not _foreColor.IsEmpty Then Return _foreColor
                If Parent IsNot Nothing Then Return Parent.ForeColor
                Return Color.Black
            End Get
            Set(value As Color)
                _foreColor = value
            End Set
        End Property

        Public Property BackColor As Color
            Get
                If Not _backColor.IsEmpty Then Return _backColor
                If Parent IsNot Nothing Then Return Parent.BackColor
                Return Color.Transparent
            End Get
            Set(value As Color)
                _backColor = value
            End Set
        End Property

        Public Property Borders As BorderSide
            Get
                If _borders.HasValue Then Return _borders.Value
                If Parent IsNot Nothing Then Return Parent.Borders
                Return BorderSide.None
            End Get
            Set(value As BorderSide)
                _borders = value
            End Set
        End Property

        Public Property BorderDashStyle As BorderDashStyle
            Get
                If _borderDashStyle.HasValue Then Return _borderDashStyle.Value
                If Parent IsNot Nothing Then Return Parent.BorderDashStyle
                Return BorderDashStyle.Solid
            End Get
            Set(value As BorderDashStyle)
                _borderDashStyle = value
            End Set
        End Property

        Public Property Padding As PaddingInfo
            Get
                If _padding.HasValue Then Return _padding.Value
                If Parent IsNot Nothing Then Return Parent.Padding
                Return New PaddingInfo(0, 0, 0, 0, 100)
            End Get
            Set(value As PaddingInfo)
                _padding = value
            End Set
        End Property

        Public Property TextAlignment As TextAlignment
            Get
                If _textAlignment.HasValue Then Return _textAlignment.Value
                If Parent IsNot Nothing Then Return Parent.TextAlignment
                Return TextAlignment.TopLeft
            End Get
            Set(value As TextAlignment)
                _textAlignment = value
            End Set
        End Property

        ''' <summary>Position and size inside the parent, in hundredths of an inch.</summary>
        Friend ReadOnly Property BoundsF As RectangleF
            Get
                Return New RectangleF(LocationFloat.X, LocationFloat.Y, SizeF.Width, SizeF.Height)
            End Get
        End Property
    End Class

    ''' <summary>A text control: its Text, or the value of its Text binding, or its summary; it grows to fit its text.</summary>
    Public Class XRLabel
        Inherits XRControl
        Public Property Summary As XRSummary
    End Class

    Public Class XRTableCell
        Inherits XRLabel
        Public Property Weight As Double = 1
    End Class

    Public Class XRTableRow
        Inherits XRControl
        Public Property Weight As Double = 1
        Public ReadOnly Property Cells As XRCollection(Of XRTableCell)

        Public Sub New()
            Cells = New XRCollection(Of XRTableCell)(Me)
        End Sub
    End Class

    ''' <summary>Rows share the table's height, and cells a row's width, by their Weight.</summary>
    Public Class XRTable
        Inherits XRControl
        Implements System.ComponentModel.ISupportInitialize

        Public ReadOnly Property Rows As XRCollection(Of XRTableRow)

        Public Sub New()
            Rows = New XRCollection(Of XRTableRow)(Me)
        End Sub

        ''' <summary>
        ''' Does nothing in this stub. In DevExpress, a table is not updated between BeginInit and
        ''' EndInit, so a batch of changes is applied once, at EndInit.
        ''' </summary>
        Private Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A horizontal line across the middle of its box.</summary>
    Public Class XRLine
        Inherits XRControl
        Public Property LineStyle As System.Drawing.Drawing2D.DashStyle = Drawing2D.DashStyle.Solid
    End Class

    Public Class XRPictureBox
        Inherits XRControl
        Public Property Image As Image
        Public Property Sizing As ImageSizeMode = ImageSizeMode.Normal
    End Class

    ''' <summary>Prints a grid control (PrintableComponent) as it is shown: visible columns and rows.</summary>
    Public Class PrintableComponentContainer
        Inherits XRControl
        Public Property PrintableComponent As Object
    End Class

    Public Class Band
        Inherits XRControl
    End Class

    Public Class TopMarginBand
        Inherits Band
    End Class

    Public Class BottomMarginBand
        Inherits Band
    End Class

    Public Class ReportHeaderBand
        Inherits Band
    End Class

    Public Class PageHeaderBand
        Inherits Band
    End Class

    ''' <summary>Printed once for every row of the report's data.</summary>
    Public Class DetailBand
        Inherits Band
    End Class

    Public Class ReportFooterBand
        Inherits Band
    End Class

    Public Class PageFooterBand
        Inherits Band
    End Class

    Public Class GroupField
        Public Property FieldName As String

        Public Sub New(fieldName As String)
            Me.FieldName = fieldName
        End Sub
    End Class

    ''' <summary>Printed before each run of rows with equal GroupFields values (rows are sorted by them first).</summary>
    Public Class GroupHeaderBand
        Inherits Band
        Public ReadOnly Property GroupFields As New List(Of GroupField)
    End Class

    ''' <summary>Printed after each group; its summaries with Running = Group total that group.</summary>
    Public Class GroupFooterBand
        Inherits Band
    End Class
End Namespace
