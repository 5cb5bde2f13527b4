' Stands in for DevExpress: DevExpress.XtraEditors, the editors and containers of the Beer agent
' forms, each built on the System.Windows.Forms control that does its work (TextBox, CheckBox,
' Label, Panel, SplitContainer, Form). EditValue holds the value, Text what is shown.

Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Class XtraForm
        Inherits Form
        ''' <summary>
        ''' Nothing here applies this appearance to the form, so its font and colours do not change
        ''' what is shown, unlike XtraForm in DevExpress, where they style the form.
        ''' </summary>
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    ''' <summary>One-line editor on a TextBox. A numeric mask keeps EditValue a Decimal and shows it
    ''' formatted with the mask; AppearanceFocused.BackColor colours it while it has the focus.</summary>
    Public Class TextEdit
        Inherits TextBox

        Private ReadOnly _props As RepositoryItemTextEdit
        Private _editValue As Object
        Private _internal As Boolean
        Private _focusColored As Boolean
        Private _normalBack As Color

        Public Sub New()
            _props = CreateProperties()
            AddHandler _props.Changed, AddressOf OnPropertiesChanged
        End Sub

        Protected Overridable Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemTextEdit
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return _props
            End Get
        End Property

        ''' <summary>
        ''' StyleController and MenuManager are only stored in this stub and nothing reads them,
        ''' unlike DevExpress, where a style controller supplies the editor's look.
        ''' </summary>
        Public Property StyleController As Object
        Public Property MenuManager As Object
        ''' <summary>
        ''' The tooltip text is only stored here and is never shown on hover, unlike DevExpress.
        ''' </summary>
        Public Property ToolTip As String = ""

        <Browsable(False)>
        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                _editValue = NormalizeEditValue(value)
                ShowText(FormatEditValue(_editValue))
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                If _props Is Nothing Then
                    MyBase.Text = value
                Else
                    EditValue = ParseText(If(value, ""))
                End If
            End Set
        End Property

        ''' <summary>
        ''' Only a numeric mask changes how text is parsed, shown or typed in this stub; other mask
        ''' types set in Properties.Mask have no effect, whereas DevExpress enforces them while the
        ''' user types.
        ''' </summary>
        Protected ReadOnly Property IsNumericMask As Boolean
            Get
                Return _props.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
            End Get
        End Property

        ''' <summary>Turns a value given in code into the stored EditValue.</summary>
        Protected Overridable Function NormalizeEditValue(value As Object) As Object
            If IsNumericMask AndAlso TypeOf value Is String Then Return ParseNumber(CStr(value))
            Return value
        End Function

        ''' <summary>Turns typed or assigned text into the EditValue.</summary>
        Protected Overridable Function ParseText(s As String) As Object
            If IsNumericMask Then Return ParseNumber(s)
            Return s
        End Function

        ''' <summary>The text shown for an EditValue.</summary>
        Protected Overridable Function FormatEditValue(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If IsNumericMask AndAlso IsNumber(value) Then
                Dim mask As String = _props.Mask.EditMask
                If mask = "" Then mask = "n"
                Try
                    Return DirectCast(value, IFormattable).ToString(mask, CultureInfo.CurrentCulture)
                Catch ex As FormatException
                End Try
            End If
            Return Convert.ToString(value, CultureInfo.CurrentCulture)
        End Function

        Private Shared Function IsNumber(value As Object) As Boolean
            Return TypeOf value Is Decimal OrElse TypeOf value Is Double OrElse TypeOf value Is Single OrElse
                TypeOf value Is Integer OrElse TypeOf value Is Long OrElse TypeOf value Is Short OrElse TypeOf value Is Byte
        End Function

        Private Shared Function ParseNumber(s As String) As Object
            Dim d As Decimal
            If s IsNot Nothing AndAlso Decimal.TryParse(s.Trim(), NumberStyles.Number, CultureInfo.CurrentCulture, d) Then Return d
            Return Nothing
        End Function

        ''' <summary>Shows text set by code; TextChanged is raised as usual.</summary>
        Protected Sub ShowText(s As String)
            _internal = True
            Try
                MyBase.Text = s
            Finally
                _internal = False
            End Try
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            Dim byCode As Boolean = _internal
            If Not byCode AndAlso _props IsNot Nothing Then _editValue = ParseText(MyBase.Text)
            _internal = False
            MyBase.OnTextChanged(e)
            _internal = byCode
        End Sub

        Protected Overridable Sub OnPropertiesChanged(sender As Object, e As EventArgs)
            _props.Appearance.ApplyTo(Me)
            MaxLength = If(_props.MaxLength > 0, _props.MaxLength, 32767)
            CharacterCasing = _props.CharacterCasing
            PasswordChar = If(_props.UseSystemPasswordChar, "*"c, ChrW(0))
            _editValue = NormalizeEditValue(_editValue)   ' e.g. a mask made numeric in code
            If Not Focused Then ShowText(FormatEditValue(_editValue))
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            Dim c As Color = _props.AppearanceFocused.BackColor
            If Not c.IsEmpty AndAlso Not _focusColored Then
                _normalBack = BackColor
                _focusColored = True
                BackColor = c
            End If
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            If _focusColored Then
                _focusColored = False
                BackColor = _normalBack
            End If
            ' Typed text is shown again in the editor's own format (e.g. 15000 as 15,000).
            Dim shown As String = FormatEditValue(_editValue)
            If shown <> MyBase.Text AndAlso (IsNumericMask OrElse TypeOf Me Is DateEdit) Then ShowText(shown)
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Not IsNumericMask OrElse Me.ReadOnly Then Return
            Dim nf As NumberFormatInfo = CultureInfo.CurrentCulture.NumberFormat
            Dim ch As String = e.KeyChar.ToString()
            If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) OrElse ch = nf.NegativeSign OrElse
                    ch = nf.NumberDecimalSeparator OrElse ch = nf.NumberGroupSeparator) Then e.Handled = True
        End Sub

        ''' <summary>Restores the normal background when the focus colour is not shown.</summary>
        Friend Sub SetNormalBackColor(c As Color)
            If _focusColored Then _normalBack = c Else BackColor = c
        End Sub
    End Class

    ''' <summary>The button drawn at the right end of a ButtonEdit, ComboBoxEdit or DateEdit.</summary>
    Friend Class DxEditorButtonControl
        Inherits Control
        Private ReadOnly _owner As ButtonEdit
        Private _pressed As Boolean

        Public Sub New(owner As ButtonEdit)
            _owner = owner
            SetStyle(ControlStyles.Selectable, False)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
            Cursor = Cursors.Default
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim r As New Rectangle(0, 0, Width, Height)
            ControlPaint.DrawButton(e.Graphics, r, If(_pressed, ButtonState.Pushed, ButtonState.Normal))
            Dim cx As Integer = Width \ 2, cy As Integer = Height \ 2
            If _owner.ShowsArrow Then
                e.Graphics.FillPolygon(SystemBrushes.ControlText, New Point() {
                    New Point(cx - 4, cy - 2), New Point(cx + 4, cy - 2), New Point(cx, cy + 2)})
            Else
                For i As Integer = -1 To 1
                    e.Graphics.FillRectangle(SystemBrushes.ControlText, cx + i * 4 - 1, cy, 2, 2)
                Next
            End If
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            _pressed = True
            Invalidate()
            If Not _owner.Focused Then _owner.Focus()
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            _pressed = False
            Invalidate()
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If _owner.Enabled Then _owner.OnEditorButtonClick()
        End Sub
    End Class

    ''' <summary>TextEdit with a button; the button raises ButtonClick.</summary>
    Public Class ButtonEdit
        Inherits TextEdit

        Private ReadOnly _button As DxEditorButtonControl
        Public Event ButtonClick As ButtonPressedEventHandler

        Public Sub New()
            _button = New DxEditorButtonControl(Me) With {.Dock = DockStyle.Right, .Width = 18}
            Controls.Add(_button)
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemButtonEdit
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        Friend Overridable ReadOnly Property ShowsArrow As Boolean
            Get
                If Properties.Buttons.Count = 0 Then Return False
                Dim k As ButtonPredefines = Properties.Buttons(0).Kind
                Return k = ButtonPredefines.Combo OrElse k = ButtonPredefines.DropDown OrElse k = ButtonPredefines.Down
            End Get
        End Property

        Protected Overrides Sub OnPropertiesChanged(sender As Object, e As EventArgs)
            MyBase.OnPropertiesChanged(sender, e)
            Dim locked As Boolean = Properties.TextEditStyle <> TextEditStyles.Standard
            If locked <> [ReadOnly] Then
                [ReadOnly] = locked
                SetNormalBackColor(SystemColors.Window)
            End If
            If _button IsNot Nothing Then _button.Invalidate()
        End Sub

        Friend Overridable Sub OnEditorButtonClick()
            Dim b As EditorButton = If(Properties.Buttons.Count > 0, Properties.Buttons(0), New EditorButton())
            RaiseEvent ButtonClick(Me, New ButtonPressedEventArgs(b))
        End Sub
    End Class

    ''' <summary>Drop-down list editor. SelectedIndex is the index of the shown text among the items
    ''' (compared as text); SelectedIndexChanged follows it whether the user or the code sets the
    ''' text or EditValue.</summary>
    Public Class ComboBoxEdit
        Inherits ButtonEdit

        Private _lastIndex As Integer = -1
        Public Event SelectedIndexChanged As EventHandler

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Dim p As New RepositoryItemComboBox
            p.Buttons.Add(New EditorButton(ButtonPredefines.Combo))
            Return p
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property

        Friend Overrides ReadOnly Property ShowsArrow As Boolean
            Get
                Return True
            End Get
        End Property

        <Browsable(False)>
        Public Property SelectedIndex As Integer
            Get
                Return IndexOfText(MyBase.Text)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < Properties.Items.Count Then
                    EditValue = Properties.Items(value)
                Else
                    EditValue = Nothing
                End If
            End Set
        End Property

        Private Function IndexOfText(s As String) As Integer
            Dim items As ComboBoxItemCollection = Properties.Items
            For i As Integer = 0 To items.Count - 1
                If String.Equals(Convert.ToString(items(i), CultureInfo.CurrentCulture), s) Then Return i
            Next
            Return -1
        End Function

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Dim idx As Integer = IndexOfText(MyBase.Text)
            If idx <> _lastIndex Then
                _lastIndex = idx
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Protected Overrides Sub OnPropertiesChanged(sender As Object, e As EventArgs)
            MyBase.OnPropertiesChanged(sender, e)
            _lastIndex = IndexOfText(MyBase.Text)
        End Sub

        Friend Overrides Sub OnEditorButtonClick()
            ShowPopup()
        End Sub

        Public Sub ShowPopup()
            Dim menu As New ContextMenuStrip With {.Font = Font, .ShowImageMargin = False}
            For Each item As Object In Properties.Items
                Dim value As Object = item
                Dim mi As New ToolStripMenuItem(Convert.ToString(item, CultureInfo.CurrentCulture))
                AddHandler mi.Click, Sub()
                                         EditValue = value
                                         SelectAll()
                                     End Sub
                menu.Items.Add(mi)
            Next
            If menu.Items.Count = 0 Then Return
            menu.MinimumSize = New Size(Width, 0)
            menu.Show(Me, New Point(0, Height))
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse Not Enabled Then Return
            Dim n As Integer = Properties.Items.Count
            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then
                ShowPopup()
                e.Handled = True
            ElseIf n > 0 AndAlso (e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Up) Then
                Dim i As Integer = SelectedIndex + If(e.KeyCode = Keys.Down, 1, -1)
                SelectedIndex = Math.Max(0, Math.Min(n - 1, i))
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If [ReadOnly] AndAlso e.Button = MouseButtons.Left Then ShowPopup()
        End Sub
    End Class

    ''' <summary>Date editor. EditValue is a Date (or Nothing); Text is the date written with
    ''' Properties.Mask.EditMask in any culture, "" when empty; the button opens a calendar.</summary>
    Public Class DateEdit
        Inherits ButtonEdit

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Dim p As New RepositoryItemDateEdit
            p.Mask.EditMask = "d"
            p.Buttons.Add(New EditorButton(ButtonPredefines.Combo))
            Return p
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        Friend Overrides ReadOnly Property ShowsArrow As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>The edited date; Date.MinValue when empty.</summary>
        <Browsable(False)>
        Public Property DateTime As Date
            Get
                If TypeOf EditValue Is Date Then Return CDate(EditValue)
                Return Date.MinValue
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Private ReadOnly Property MaskFormat As String
            Get
                Dim m As String = Properties.Mask.EditMask
                Return If(m = "", "d", m)
            End Get
        End Property

        Private Function MaskCulture() As CultureInfo
            Return If(MaskFormat.Length = 1, CultureInfo.CurrentCulture, CultureInfo.InvariantCulture)
        End Function

        Protected Overrides Function NormalizeEditValue(value As Object) As Object
            If TypeOf value Is DBNull Then Return Nothing
            If TypeOf value Is String Then Return ParseText(CStr(value))
            Return value
        End Function

        Protected Overrides Function ParseText(s As String) As Object
            s = s.Trim()
            If s = "" Then Return Nothing
            Dim d As Date
            If Date.TryParseExact(s, MaskFormat, MaskCulture(), DateTimeStyles.AllowWhiteSpaces, d) Then Return d
            If Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
            Return EditValue   ' text that is not (yet) a date keeps the previous value
        End Function

        Protected Overrides Function FormatEditValue(value As Object) As String
            If TypeOf value Is Date Then Return CDate(value).ToString(MaskFormat, MaskCulture())
            Return ""
        End Function

        Friend Overrides Sub OnEditorButtonClick()
            Dim cal As New MonthCalendar With {.MaxSelectionCount = 1}
            If TypeOf EditValue Is Date Then cal.SetDate(CDate(EditValue))
            Dim host As New ToolStripControlHost(cal) With {.Margin = Padding.Empty, .Padding = Padding.Empty}
            Dim drop As New ToolStripDropDown With {.Padding = Padding.Empty}
            drop.Items.Add(host)
            AddHandler cal.DateSelected, Sub(s As Object, ev As DateRangeEventArgs)
                                             EditValue = ev.Start.Date
                                             drop.Close()
                                             Focus()
                                         End Sub
            drop.Show(Me, New Point(0, Height))
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If Not e.Handled AndAlso Enabled AndAlso (e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down)) Then
                OnEditorButtonClick()
                e.Handled = True
            End If
        End Sub
    End Class

    ''' <summary>Colour editor: Color and EditValue are the same value; the button opens a colour
    ''' dialog and a swatch shows the colour.</summary>
    Public Class ColorPickEdit
        Inherits ButtonEdit

        Private ReadOnly _swatch As New Panel With {.Dock = DockStyle.Left, .Width = 16}

        Public Sub New()
            Properties.TextEditStyle = TextEditStyles.DisableTextEditor
            Controls.Add(_swatch)
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Dim p As New RepositoryItemColorEdit
            p.Buttons.Add(New EditorButton(ButtonPredefines.Combo))
            Return p
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemColorEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemColorEdit)
            End Get
        End Property

        <Browsable(False)>
        Public Property Color As Color
            Get
                If TypeOf EditValue Is Color Then Return CType(EditValue, Color)
                Return Color.Empty
            End Get
            Set(value As Color)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function NormalizeEditValue(value As Object) As Object
            If TypeOf value Is Color Then Return value
            Return Color.Empty
        End Function

        Protected Overrides Function ParseText(s As String) As Object
            Return EditValue
        End Function

        Protected Overrides Function FormatEditValue(value As Object) As String
            Dim c As Color = If(TypeOf value Is Color, CType(value, Color), Color.Empty)
            If _swatch IsNot Nothing Then _swatch.BackColor = If(c.IsEmpty OrElse c.A = 0, SystemColors.Window, Color.FromArgb(255, c))
            If c.IsEmpty Then Return ""
            Return "     " & If(c.IsNamedColor, c.Name, String.Format("{0}, {1}, {2}, {3}", c.A, c.R, c.G, c.B))
        End Function

        Friend Overrides Sub OnEditorButtonClick()
            Using dlg As New ColorDialog With {.Color = Color, .FullOpen = True}
                If dlg.ShowDialog(FindForm()) = DialogResult.OK Then Color = dlg.Color
            End Using
        End Sub
    End Class

    ''' <summary>Check box; CheckState is System.Windows.Forms.CheckState, Checked follows it and
    ''' CheckStateChanged is raised for changes made in code too (CheckBox does all three).</summary>
    Public Class CheckEdit
        Inherits CheckBox

        Private ReadOnly _props As New RepositoryItemCheckEdit
        Private _lastState As CheckState = CheckState.Unchecked
        Private _focusColored As Boolean
        Private _normalBack As Color

        Public Sub New()
            AddHandler _props.Changed, AddressOf OnPropertiesChanged
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return _props
            End Get
        End Property

        Public Property StyleController As Object
        Public Property MenuManager As Object

        Private Sub OnPropertiesChanged(sender As Object, e As EventArgs)
            Text = _props.Caption
            _props.Appearance.ApplyTo(Me)
        End Sub

        Protected Overrides Sub OnCheckStateChanged(e As EventArgs)
            If CheckState = _lastState Then Return
            _lastState = CheckState
            MyBase.OnCheckStateChanged(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            OnCheckStateChanged(e)   ' Mono's Checked setter raises no CheckStateChanged of its own
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            Dim c As Color = _props.AppearanceFocused.BackColor
            If Not c.IsEmpty AndAlso Not _focusColored Then
                _normalBack = BackColor
                _focusColored = True
                BackColor = c
            End If
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            If _focusColored Then
                _focusColored = False
                BackColor = _normalBack
            End If
            MyBase.OnLeave(e)
        End Sub
    End Class

    ''' <summary>Label that sizes itself to its text, so Width is what is on screen.</summary>
    Public Class LabelControl
        Inherits Label

        Public Sub New()
            AutoSize = True
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New()
            Padding = New Padding(2)
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub

        Private Sub DxBeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub DxEndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Panel with its Text as a caption band along the top.</summary>
    Public Class GroupControl
        Inherits PanelControl

        Public Sub New()
            AddHandler AppearanceCaption.Changed, Sub() UpdateCaption()
            UpdateCaption()
        End Sub

        Public ReadOnly Property AppearanceCaption As New AppearanceObject

        Private ReadOnly Property CaptionFont As Font
            Get
                Return If(AppearanceCaption.Font, Font)
            End Get
        End Property

        Private Sub UpdateCaption()
            Padding = New Padding(2, CaptionFont.Height + 6, 2, 2)
            Invalidate()
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim band As New Rectangle(1, 1, Width - 2, Padding.Top - 2)
            e.Graphics.FillRectangle(SystemBrushes.ControlLight, band)
            TextRenderer.DrawText(e.Graphics, Text, CaptionFont, band, ForeColor, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

    ''' <summary>Two panels and a splitter; SplitterPosition is the width of Panel1.</summary>
    Public Class SplitContainerControl
        Inherits SplitContainer
        Implements ISupportInitialize

        Private _position As Integer = -1

        Public Sub New()
            FixedPanel = FixedPanel.Panel1
            AddHandler SplitterMoved, Sub() _position = SplitterDistance
        End Sub

        Public Property SplitterPosition As Integer
            Get
                ' This returns -1 until SplitterPosition is set in code or the user drags the
                ' splitter, unlike DevExpress, which reports the panel's actual size.
                Return If(_position >= 0, SplitterDistance, _position)
            End Get
            Set(value As Integer)
                ' A position that does not fit the current size is not applied but kept, and
                ' retried on each resize and at EndInit, so the splitter can sit elsewhere until
                ' the control grows large enough.
                _position = value
                ApplyPosition()
            End Set
        End Property

        Private Sub ApplyPosition()
            Dim room As Integer = If(Orientation = Orientation.Vertical, Width, Height)
            If _position >= Panel1MinSize AndAlso _position <= room - Panel2MinSize - SplitterWidth Then
                Try
                    SplitterDistance = _position
                Catch ex As ArgumentException
                End Try
            End If
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            If _position >= 0 AndAlso SplitterDistance <> _position Then ApplyPosition()
        End Sub


        Private Sub DxBeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub DxEndInit() Implements ISupportInitialize.EndInit
            If _position >= 0 Then ApplyPosition()
        End Sub
    End Class

    ''' <summary>
    ''' This class is empty here, while the DevExpress class carries the colours and limits of a
    ''' two-colour scale rule, so a rule built from it sets nothing.
    ''' </summary>
    Public Class FormatConditionRule2ColorScale
    End Class

End Namespace
