' Stands in for DevExpress: DevExpress.XtraLayout and DevExpress.XtraLayout.Utils. A LayoutControl
' is a System.Windows.Forms.Panel that keeps each editor at its designer bounds and draws each
' LayoutControlItem's caption (Text) in the space left of its control.

Imports DevExpress.Utils

Namespace DevExpress.XtraLayout.Utils
    ''' <summary>
    ''' Unlike DevExpress, whose LayoutControl sizes and places each item's control from its tree of
    ''' items, this stub never moves or resizes a control, so Padding and the size settings below
    ''' have no effect on the controls.
    ''' </summary>
    Public Structure Padding
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Structure
End Namespace

Namespace DevExpress.XtraLayout

    Public Enum SizeConstraintsType
        [Default]
        SupportHorzAlignment
        Custom
    End Enum

    Public Enum TextAlignModeItem
        UseParentOptions
        AutoSize
        CustomSize
        AutoSizeInGroup
    End Enum

    Public MustInherit Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Private _text As String = ""
        Private _textVisible As Boolean = True
        Friend Owner As LayoutControl

        Public Sub New()
            AddHandler AppearanceItemCaption.Changed, Sub() Changed()
        End Sub

        Public Property Name As String = ""
        Public Property CustomizationFormText As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                Changed()
            End Set
        End Property

        Public Property TextVisible As Boolean
            Get
                Return _textVisible
            End Get
            Set(value As Boolean)
                _textVisible = value
                Changed()
            End Set
        End Property

        Protected Sub Changed()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub

        Private Sub DxBeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub DxEndInit() Implements ISupportInitialize.EndInit
            Changed()
        End Sub
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Public Property Control As Control
        Public Property TextSize As Size
        Public Property MinSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property TextAlignMode As TextAlignModeItem
        Public Property TextToControlDistance As Integer = 3
    End Class

    Public Class LayoutItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseLayoutItem)
        Private ReadOnly _group As LayoutControlGroup
        Friend Sub New(group As LayoutControlGroup)
            _group = group
        End Sub
        Public Sub AddRange(items As BaseLayoutItem())
            For Each i In items
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BaseLayoutItem)
            MyBase.InsertItem(index, item)
            _group.SetOwner(_group.Owner)
        End Sub
    End Class

    ''' <summary>
    ''' Padding, EnableIndentsWithoutBorders, GroupBordersVisible, AppearanceGroup and a group's
    ''' Text are only stored here: this stub draws no group border or caption and adds no indents,
    ''' unlike DevExpress, which draws a group's border and caption while GroupBordersVisible is
    ''' True.
    ''' </summary>
    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Public Sub New()
            Items = New LayoutItemCollection(Me)
        End Sub

        Public ReadOnly Property Items As LayoutItemCollection
        Public Property Padding As DevExpress.XtraLayout.Utils.Padding
        Public Property EnableIndentsWithoutBorders As DefaultBoolean = DefaultBoolean.Default
        Public Property GroupBordersVisible As Boolean = True
        Public ReadOnly Property AppearanceGroup As New AppearanceObject

        Friend Sub SetOwner(owner As LayoutControl)
            Me.Owner = owner
            For Each i As BaseLayoutItem In Items
                Dim g As LayoutControlGroup = TryCast(i, LayoutControlGroup)
                If g IsNot Nothing Then g.SetOwner(owner) Else i.Owner = owner
            Next
            Changed()
        End Sub

        Friend Iterator Function AllItems() As IEnumerable(Of LayoutControlItem)
            For Each i As BaseLayoutItem In Items
                Dim g As LayoutControlGroup = TryCast(i, LayoutControlGroup)
                If g IsNot Nothing Then
                    For Each x In g.AllItems()
                        Yield x
                    Next
                ElseIf TypeOf i Is LayoutControlItem Then
                    Yield DirectCast(i, LayoutControlItem)
                End If
            Next
        End Function
    End Class

    Public Class LayoutAppearance
        Public ReadOnly Property Control As New AppearanceObject
    End Class

    Public Class LayoutPrintOptions
        Public ReadOnly Property AppearanceGroupCaption As New AppearanceObject
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject
    End Class

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle
    End Class

    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize

        Private _root As LayoutControlGroup

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Property Root As LayoutControlGroup
            Get
                Return _root
            End Get
            Set(value As LayoutControlGroup)
                _root = value
                If value IsNot Nothing Then value.SetOwner(Me)
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property Appearance As New LayoutAppearance
        Public ReadOnly Property OptionsPrint As New LayoutPrintOptions
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            AddHandler e.Control.VisibleChanged, AddressOf ChildChanged
            AddHandler e.Control.LocationChanged, AddressOf ChildChanged
        End Sub

        Private Sub ChildChanged(sender As Object, e As EventArgs)
            Invalidate()
        End Sub

        ''' <summary>Each item's caption, right before its control and centred on it.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _root Is Nothing Then Return
            For Each item As LayoutControlItem In _root.AllItems()
                Dim c As Control = item.Control
                If c Is Nothing OrElse Not c.Visible OrElse Not item.TextVisible OrElse item.Text = "" Then Continue For
                Dim f As Font = If(item.AppearanceItemCaption.Font, Font)
                ' TextSize.Width serves as a minimum caption width whatever TextAlignMode holds,
                ' and SizeConstraintsType and MinSize are never read; in DevExpress a custom
                ' TextSize applies only when TextAlignMode is CustomSize.
                Dim w As Integer = Math.Max(item.TextSize.Width, TextRenderer.MeasureText(item.Text, f).Width)
                Dim r As New Rectangle(c.Left - item.TextToControlDistance - w, c.Top, w + 2, c.Height)
                Dim fore As Color = If(item.AppearanceItemCaption.ForeColor.IsEmpty, ForeColor, item.AppearanceItemCaption.ForeColor)
                TextRenderer.DrawText(e.Graphics, item.Text, f, r, fore,
                                      TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.NoPadding)
            Next
        End Sub

        Private Sub DxBeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub DxEndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub
    End Class

End Namespace
