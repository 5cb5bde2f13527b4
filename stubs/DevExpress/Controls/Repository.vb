' Stands in for DevExpress: DevExpress.XtraEditors.Repository (the editors' Properties objects),
' DevExpress.XtraEditors.Mask and DevExpress.XtraEditors.Controls (editor buttons, combo items,
' enums, ButtonClick arguments). Settings are passed on to the System.Windows.Forms control
' that does the editing.

Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None
        DateTime
        DateTimeAdvancingCaret
        Numeric
        RegEx
        Regular
        Simple
        Custom
    End Enum

    Public Class MaskProperties
        Private _editMask As String = ""
        Private _maskType As MaskType = MaskType.None
        Friend Event Changed As EventHandler

        Public Property EditMask As String
            Get
                Return _editMask
            End Get
            Set(value As String)
                _editMask = If(value, "")
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property MaskType As MaskType
            Get
                Return _maskType
            End Get
            Set(value As MaskType)
                _maskType = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property UseMaskAsDisplayFormat As Boolean
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Glyph
        Close
        Right
        Left
        Up
        Down
        OK
        Plus
        Minus
        Undo
        Redo
        Delete
        Search
        Clear
        Separator
        DropDown
        Ellipsis
        Combo
        SpinUp
        SpinDown
        SpinRight
        SpinLeft
    End Enum

    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Class EditorButton
        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        Public Property Kind As ButtonPredefines
    End Class

    Public Class EditorButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of EditorButton)
        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub
    End Class

    ''' <summary>The items of a ComboBoxEdit, any objects, shown by their text.</summary>
    Public Class ComboBoxItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of Object)
        Public Sub AddRange(items As Object())
            For Each o In items
                Add(o)
            Next
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)
End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings shared by every editor; Changed asks the owning editor to apply them.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Friend Event Changed As EventHandler

        Public Sub New()
            For Each a In New AppearanceObject() {Appearance, AppearanceFocused, AppearanceDisabled, AppearanceReadOnly}
                AddHandler a.Changed, AddressOf OnChanged
            Next
        End Sub

        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property AppearanceReadOnly As New AppearanceObject

        Protected Sub OnChanged(sender As Object, e As EventArgs)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Empty body: settings changed between BeginInit and EndInit still raise Changed one at a
        ''' time, whereas DevExpress holds back an item's change notifications until EndInit.
        ''' </summary>
        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private _maxLength As Integer
        Private _casing As CharacterCasing = CharacterCasing.Normal
        Private _password As Boolean

        Public Sub New()
            AddHandler Mask.Changed, AddressOf OnChanged
        End Sub

        Public ReadOnly Property Mask As New DevExpress.XtraEditors.Mask.MaskProperties
        Public ReadOnly Property EditFormat As New FormatInfo
        Public ReadOnly Property DisplayFormat As New FormatInfo

        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value
                OnChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property CharacterCasing As CharacterCasing
            Get
                Return _casing
            End Get
            Set(value As CharacterCasing)
                _casing = value
                OnChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property UseSystemPasswordChar As Boolean
            Get
                Return _password
            End Get
            Set(value As Boolean)
                _password = value
                OnChanged(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Private _style As DevExpress.XtraEditors.Controls.TextEditStyles

        Public ReadOnly Property Buttons As New DevExpress.XtraEditors.Controls.EditorButtonCollection
        Public Property ButtonsStyle As DevExpress.XtraEditors.Controls.BorderStyles

        Public Property TextEditStyle As DevExpress.XtraEditors.Controls.TextEditStyles
            Get
                Return _style
            End Get
            Set(value As DevExpress.XtraEditors.Controls.TextEditStyles)
                _style = value
                OnChanged(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property Items As New DevExpress.XtraEditors.Controls.ComboBoxItemCollection
        Public ReadOnly Property AppearanceDropDown As New AppearanceObject
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
        ''' <summary>
        ''' CalendarTimeProperties is a plain button-edit item here, where DevExpress uses a
        ''' time-edit item, and its changes are not passed on to this item.
        ''' </summary>
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemButtonEdit
        Public ReadOnly Property AppearanceDropDown As New AppearanceObject
        Public ReadOnly Property AppearanceDropDownHeader As New AppearanceObject
        Public ReadOnly Property AppearanceDropDownHeaderHighlight As New AppearanceObject
        Public ReadOnly Property AppearanceDropDownHighlight As New AppearanceObject
    End Class

    ''' <summary>
    ''' Empty body: this class adds nothing to the button-edit settings, while DevExpress's
    ''' RepositoryItemColorEdit has color-specific settings of its own.
    ''' </summary>
    Public Class RepositoryItemColorEdit
        Inherits RepositoryItemButtonEdit
    End Class

    ''' <summary>
    ''' Empty body: there is no PopupControl setting here, which DevExpress's class uses to name the
    ''' container shown in its drop-down.
    ''' </summary>
    Public Class RepositoryItemPopupContainerEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private _caption As String = ""

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                OnChanged(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

End Namespace
