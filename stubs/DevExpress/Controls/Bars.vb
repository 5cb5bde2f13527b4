' Stands in for DevExpress: DevExpress.XtraBars (BarManager, bars, bar items, popup menus). When
' the designer ends the manager's initialisation, each Bar becomes a System.Windows.Forms
' ToolStrip (the status bar a StatusStrip) in its BarDockControl, its links become buttons,
' drop-down buttons with the PopupMenu's items, or status labels, and a click raises ItemClick.

Imports DevExpress.Utils

Namespace DevExpress.XtraBars

    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum

    <Flags>
    Public Enum BarCanDockStyle
        Floating = 1
        Left = 2
        Top = 4
        Right = 8
        Bottom = 16
        Standalone = 32
        All = 63
    End Enum

    Public Enum BarItemLinkAlignment
        [Default]
        Left
        Right
    End Enum

    Public Enum BarButtonStyle
        [Default]
        Check
        DropDown
        CheckDropDown
    End Enum

    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionInMenu
        CaptionGlyph
    End Enum

    <Flags>
    Public Enum BarLinkUserDefines
        None = 0
        Caption = 1
        Glyph = 2
        PaintStyle = 4
        Width = 8
        KeyTip = 16
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem, link As LinkPersistInfo)
            Me.Item = item
            Me.Link = link
        End Sub
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As LinkPersistInfo
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    ''' <summary>One item's place in a bar or menu; BeginGroup puts a separator before it.</summary>
    Public Class LinkPersistInfo
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        ''' <summary>
        ''' Only the item is kept: userDefine and paintStyle are ignored here, whereas DevExpress
        ''' stores the paint style on the link.
        ''' </summary>
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.Item = item
        End Sub
        ''' <summary>
        ''' Only item and beginGroup are kept. keyTip, visible, width, glyph and paintStyle are
        ''' dropped, whereas DevExpress keeps them on the link, so a link marked invisible still
        ''' shows here.
        ''' </summary>
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, keyTip As String, beginGroup As Boolean,
                       visible As Boolean, mostRecentlyUsed As Boolean, width As Integer, glyph As Object, paintStyle As BarItemPaintStyle)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean
    End Class

    Public Class LinksInfo
        Inherits System.Collections.ObjectModel.Collection(Of LinkPersistInfo)
        Public Sub AddRange(links As LinkPersistInfo())
            For Each l In links
                Add(l)
            Next
        End Sub
    End Class

    ''' <summary>An item of a bar or menu. Caption and ItemAppearance.Normal colours are shown by the
    ''' strip items made from it, also when changed at run time.</summary>
    Public Class BarItem
        Inherits Component

        Private _caption As String = ""
        Private _enabled As Boolean = True
        Friend ReadOnly Views As New List(Of ToolStripItem)
        Public Event ItemClick As ItemClickEventHandler

        Public Sub New()
            AddHandler ItemAppearance.Normal.Changed, Sub() UpdateViews()
        End Sub

        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property Glyph As Image
        Public Property LargeGlyph As Image
        Public Property Alignment As BarItemLinkAlignment
        Public Property AllowGlyphSkinning As DefaultBoolean = DefaultBoolean.Default
        Public ReadOnly Property ItemAppearance As New StateAppearances

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                UpdateViews()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                UpdateViews()
            End Set
        End Property

        Friend Sub UpdateViews()
            Dim a As AppearanceObject = ItemAppearance.Normal
            For Each v As ToolStripItem In Views
                v.Text = _caption
                v.Enabled = _enabled
                If a.Font IsNot Nothing Then v.Font = a.Font
                If Not a.ForeColor.IsEmpty Then v.ForeColor = a.ForeColor
                If Not a.BackColor.IsEmpty Then v.BackColor = a.BackColor
            Next
        End Sub

        Public Sub PerformClick()
            If _enabled Then RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me, Nothing))
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        Public Property ActAsDropDown As Boolean
        Public Property ButtonStyle As BarButtonStyle
        Public Property DropDownControl As PopupMenu
    End Class

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DisableClose As Boolean
        Public Property DisableCustomization As Boolean
        Public Property DrawBorder As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property RotateWhenVertical As Boolean = True
        Public Property UseWholeRow As Boolean
    End Class

    Public Class Bar
        Public Property BarName As String = ""
        Public Property Text As String = ""
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public Property FloatLocation As Point
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public ReadOnly Property OptionsBar As New BarOptions
        Public ReadOnly Property BarAppearance As New StateAppearances
    End Class

    Public Class PopupMenuAppearances
        Public ReadOnly Property AppearanceMenu As New StateAppearances
    End Class

    ''' <summary>The drop-down menu of a BarButtonItem (DropDownControl).</summary>
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Name As String = ""
        Public Property Manager As BarManager
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public ReadOnly Property MenuAppearance As New PopupMenuAppearances

        Private Sub DxBeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub DxEndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The place at a form's edge where the manager puts its bars.</summary>
    Public Class BarDockControl
        Inherits Panel
    End Class

    Public Class BarItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of BarItem)
        Public Sub AddRange(items As BarItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    Public Class BarCollection
        Inherits System.Collections.ObjectModel.Collection(Of Bar)
        Public Sub AddRange(bars As Bar())
            For Each b In bars
                Add(b)
            Next
        End Sub
    End Class

    Public Class BarDockControlCollection
        Inherits System.Collections.ObjectModel.Collection(Of BarDockControl)
    End Class

    Public Class RepositoryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of DevExpress.XtraEditors.Repository.RepositoryItem)
        Public Sub AddRange(items As DevExpress.XtraEditors.Repository.RepositoryItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Private _built As Boolean

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Bars As New BarCollection
        Public ReadOnly Property DockControls As New BarDockControlCollection
        Public ReadOnly Property Items As New BarItemCollection
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection
        Public Property Form As Control
        Public Property StatusBar As Bar
        Public Property MaxItemId As Integer
        Public Property DockWindowTabFont As Font
        Public Property AllowCustomization As Boolean = True
        Public Property AllowMoveBarOnToolbar As Boolean = True
        Public Property AllowQuickCustomization As Boolean = True
        Public Property AllowShowToolbarsPopup As Boolean = True

        Private Sub DxBeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' Builds each bar once, the first time initialisation ends, as a System.Windows.Forms
        ''' strip. DevExpress draws its bars with its own controls instead. DockRow, DockCol,
        ''' FloatLocation, CanDockStyle and OptionsBar are not used here at all, so bars are not
        ''' placed or arranged as in DevExpress.
        ''' </summary>
        Private Sub DxEndInit() Implements ISupportInitialize.EndInit
            If _built Then Return
            _built = True
            For Each b As Bar In Bars
                BuildBar(b)
            Next
        End Sub

        Private Sub BuildBar(b As Bar)
            ' Here any bar docked at the bottom becomes a status strip, even when it is not the
            ' StatusBar. In DevExpress only the manager's StatusBar is drawn as a status bar, and
            ' other bottom-docked bars stay ordinary toolbars.
            Dim isStatus As Boolean = b Is StatusBar OrElse b.DockStyle = BarDockStyle.Bottom
            Dim strip As ToolStrip = If(isStatus, New StatusStrip With {.SizingGrip = False}, New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden})
            strip.Dock = DockStyle.Fill
            If b.BarAppearance.Normal.Font IsNot Nothing Then strip.Font = b.BarAppearance.Normal.Font
            AddLinks(strip.Items, b.LinksPersistInfo, If(isStatus, 2, 0))
            Dim wanted As DockStyle = If(isStatus, DockStyle.Bottom, DockStyle.Top)
            Dim host As Control = DockControls.FirstOrDefault(Function(d) d.Dock = wanted)
            If host Is Nothing Then
                strip.Dock = wanted
                If Form IsNot Nothing Then Form.Controls.Add(strip)
            Else
                host.Controls.Add(strip)
                host.Height = strip.PreferredSize.Height
            End If
        End Sub

        ''' <summary>kind: 0 toolbar button, 1 menu item, 2 status label.</summary>
        Private Sub AddLinks(target As ToolStripItemCollection, links As LinksInfo, kind As Integer)
            For Each link As LinkPersistInfo In links
                If link.Item Is Nothing Then Continue For
                If link.BeginGroup AndAlso target.Count > 0 Then
                    target.Add(If(kind = 2, CType(New ToolStripStatusLabel With {.BorderSides = ToolStripStatusLabelBorderSides.Left, .BorderStyle = Border3DStyle.Etched, .Width = 2}, ToolStripItem), New ToolStripSeparator))
                End If
                target.Add(MakeItem(link, kind))
            Next
        End Sub

        Private Function MakeItem(link As LinkPersistInfo, kind As Integer) As ToolStripItem
            Dim item As BarItem = link.Item
            Dim bb As BarButtonItem = TryCast(item, BarButtonItem)
            Dim popup As PopupMenu = If(bb IsNot Nothing, bb.DropDownControl, Nothing)
            Dim v As ToolStripItem
            If popup IsNot Nothing AndAlso kind <> 2 Then
                Dim dd As ToolStripDropDownItem = If(kind = 1, CType(New ToolStripMenuItem, ToolStripDropDownItem), New ToolStripDropDownButton)
                AddLinks(dd.DropDownItems, popup.LinksPersistInfo, 1)
                Dim menuFont As Font = popup.MenuAppearance.AppearanceMenu.Normal.Font
                If menuFont IsNot Nothing Then dd.DropDown.Font = menuFont
                v = dd
            ElseIf kind = 1 Then
                v = New ToolStripMenuItem
            ElseIf kind = 2 Then
                v = New ToolStripStatusLabel With {.IsLink = False}
            Else
                v = New ToolStripButton
            End If
            v.Image = item.Glyph
            v.DisplayStyle = If(item.Glyph IsNot Nothing, ToolStripItemDisplayStyle.ImageAndText, ToolStripItemDisplayStyle.Text)
            If item.Alignment = BarItemLinkAlignment.Right Then v.Alignment = ToolStripItemAlignment.Right
            If popup Is Nothing OrElse kind = 2 Then AddHandler v.Click, Sub() item.PerformClick()
            item.Views.Add(v)
            item.UpdateViews()
            Return v
        End Function
    End Class

End Namespace
