' Stands in for DevExpress: DevExpress.XtraTab (a System.Windows.Forms.TabControl whose pages keep
' their AddRange order) and DevExpress.XtraTabbedMdi (plain WinForms MDI; PageRemoved is raised
' once an MDI child has closed).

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

    ''' <summary>Follows the MDI children of MdiParent and raises PageRemoved after one has closed
    ''' (when it is no longer among MdiParent.MdiChildren).</summary>
    Public Class XtraTabbedMdiManager
        Inherits Component
        Implements ISupportInitialize

        Private _parent As Form
        Private ReadOnly _hooked As New HashSet(Of Form)
        Private ReadOnly _children As New HashSet(Of Form)
        Public Event PageRemoved As MdiTabPageEventHandler

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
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
                _parent = value
                If value IsNot Nothing AndAlso _hooked.Add(value) Then
                    AddHandler value.MdiChildActivate, AddressOf Parent_MdiChildActivate
                End If
                _children.Clear()
                If value IsNot Nothing Then Parent_MdiChildActivate(value, EventArgs.Empty)
            End Set
        End Property

        Private Sub Parent_MdiChildActivate(sender As Object, e As EventArgs)
            If sender IsNot _parent Then Return
            For Each child As Form In _parent.MdiChildren
                If _children.Add(child) Then AddHandler child.FormClosed, AddressOf Child_FormClosed
            Next
        End Sub

        Private Sub Child_FormClosed(sender As Object, e As FormClosedEventArgs)
            Dim child As Form = DirectCast(sender, Form)
            RemoveHandler child.FormClosed, AddressOf Child_FormClosed
            If Not _children.Remove(child) OrElse _parent Is Nothing Then Return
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
