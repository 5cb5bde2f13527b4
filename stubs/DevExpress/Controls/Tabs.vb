' Stands in for DevExpress: DevExpress.XtraTab (a System.Windows.Forms.TabControl whose pages keep
' their AddRange order) and DevExpress.XtraTabbedMdi (WinForms MDI with a tab strip: each MDI child a
' page, the active one filling the MDI area).

Imports DevExpress.Utils

Namespace DevExpress.XtraTab

    Public Class PageAppearance
        Public ReadOnly Property Header As New AppearanceObject
        Public ReadOnly Property HeaderActive As New AppearanceObject
        Public ReadOnly Property HeaderDisabled As New AppearanceObject
        Public ReadOnly Property HeaderHotTracked As New AppearanceObject
        Public ReadOnly Property PageClient As New AppearanceObject
    End Class

    Public Class XtraTabPage
        Inherits TabPage
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Public Sub New()
            AddHandler Appearance.Changed, Sub()
                                               If Appearance.Font IsNot Nothing Then Font = Appearance.Font
                                           End Sub
        End Sub

        Public Shadows ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearancePage As New PageAppearance

        ''' <summary>The index of the shown page, counted in AddRange order.</summary>
        Public Property SelectedTabPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                SelectedIndex = value
            End Set
        End Property

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        Private Sub DxBeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub DxEndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraTabbedMdi

    Public Class MdiTabPageEventArgs
        Inherits EventArgs
        Public Sub New(page As Form)
            Me.Page = page
        End Sub
        ''' <summary>The child form whose page it is.</summary>
        Public ReadOnly Property Page As Form
    End Class

    Public Delegate Sub MdiTabPageEventHandler(sender As Object, e As MdiTabPageEventArgs)

    ''' <summary>Shows each MDI child of MdiParent as a page: a tab captioned by the child's Text in a
    ''' strip above the MDI area, and the active child, borderless, filling that area. Clicking a tab,
    ''' or the program maximising a child as it opens it again, brings that child forward. PageRemoved
    ''' is raised after a child has closed (when it is no longer among MdiParent.MdiChildren).</summary>
    Public Class XtraTabbedMdiManager
        Inherits Component
        Implements ISupportInitialize

        Private _parent As Form
        Private ReadOnly _hooked As New HashSet(Of Form)
        Private ReadOnly _tabs As New TabControl With {.Dock = DockStyle.Top, .Height = 26}
        Private _arranging As Boolean
        Public Event PageRemoved As MdiTabPageEventHandler

        Public Sub New()
            AddHandler _tabs.SelectedIndexChanged, Sub()
                                                       If Not _arranging AndAlso _tabs.SelectedTab IsNot Nothing Then DirectCast(_tabs.SelectedTab.Tag, Form).Activate()
                                                   End Sub
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearancePage As New DevExpress.XtraTab.PageAppearance

        Public Property MdiParent As Form
            Get
                Return _parent
            End Get
            Set(value As Form)
                If _parent Is value Then Return
                If _parent IsNot Nothing Then _parent.Controls.Remove(_tabs)
                _tabs.TabPages.Clear()
                _parent = value
                If value Is Nothing Then Return
                Dim client As MdiClient = value.Controls.OfType(Of MdiClient).First
                If _hooked.Add(value) Then
                    AddHandler value.MdiChildActivate, AddressOf Arrange
                    AddHandler client.ClientSizeChanged, Sub() Arrange(value, EventArgs.Empty)
                    AddHandler client.ControlAdded, Sub(c, ce) AddHandler ce.Control.HandleCreated, AddressOf Child_HandleCreated
                End If
                value.Controls.Add(_tabs)
                value.Controls.SetChildIndex(_tabs, 0)   ' docked after the bars, just above the MDI area
                Arrange(value, EventArgs.Empty)
            End Set
        End Property

        Private Function PageOf(child As Form) As TabPage
            Return _tabs.TabPages.Cast(Of TabPage).FirstOrDefault(Function(p) p.Tag Is child)
        End Function

        ''' <summary>Gives each new child its page, and the active child the whole MDI area.</summary>
        Private Sub Arrange(sender As Object, e As EventArgs)
            If sender IsNot _parent OrElse _arranging Then Return
            _arranging = True
            Try
                For Each child As Form In _parent.MdiChildren
                    If PageOf(child) IsNot Nothing Then Continue For
                    Dim page As New TabPage(child.Text) With {.Tag = child}
                    _tabs.TabPages.Add(page)
                    child.FormBorderStyle = FormBorderStyle.None
                    AddHandler child.TextChanged, Sub() page.Text = child.Text
                    AddHandler child.GotFocus, AddressOf Child_Changed
                    AddHandler child.Resize, AddressOf Child_Changed
                    AddHandler child.FormClosed, AddressOf Child_FormClosed
                Next
                Dim active As Form = _parent.ActiveMdiChild
                If active Is Nothing Then Return
                If active.WindowState <> FormWindowState.Normal Then active.WindowState = FormWindowState.Normal
                active.Bounds = _parent.Controls.OfType(Of MdiClient).First.ClientRectangle
                active.BringToFront()
                _tabs.SelectedTab = PageOf(active)
            Finally
                _arranging = False
            End Try
        End Sub

        ' Mono raises GotFocus, not MdiChildActivate, when the program shows a child again, maximised,
        ' and focuses it; the maximised bounds may come a moment later (Resize).
        Private Sub Child_Changed(sender As Object, e As EventArgs)
            If DirectCast(sender, Form).MdiParent Is _parent Then Arrange(_parent, e)
        End Sub

        ' Mono's MDI maximises a child as its window is made, if the program asked for it before Show.
        Private Sub Child_HandleCreated(sender As Object, e As EventArgs)
            Dim child As Form = DirectCast(sender, Form)
            If child.MdiParent Is _parent Then child.WindowState = FormWindowState.Normal
        End Sub

        Private Sub Child_FormClosed(sender As Object, e As FormClosedEventArgs)
            Dim child As Form = DirectCast(sender, Form)
            RemoveHandler child.GotFocus, AddressOf Child_Changed
            RemoveHandler child.Resize, AddressOf Child_Changed
            RemoveHandler child.FormClosed, AddressOf Child_FormClosed
            Dim page As TabPage = PageOf(child)
            If page Is Nothing Then Return   ' none once the manager is detached: its pages are cleared
            _tabs.TabPages.Remove(page)
            Dim parent As Form = _parent
            ' The child leaves MdiChildren only after FormClosed; the event is raised after that.
            parent.BeginInvoke(New MethodInvoker(Sub()
                                                     If _parent Is parent Then RaiseEvent PageRemoved(Me, New MdiTabPageEventArgs(child))
                                                 End Sub))
        End Sub

        Private Sub DxBeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub DxEndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
