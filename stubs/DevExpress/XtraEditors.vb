' Stand-in for DevExpress XtraEditors (not available here): plain WinForms replacement with the members this program uses.
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Enum LabelAutoSizeMode
        [Default] = 0
        None = 1
        Horizontal = 2
        Vertical = 3
    End Enum

    Public Enum ImageLocation
        MiddleCenter = 4
    End Enum

    Public Enum ImageAlignToText
        None = 0
        RightTop = 4
        RightCenter = 5
        RightBottom = 6
        TopLeft = 7
        TopCenter = 8
        TopRight = 9
        BottomLeft = 10
        BottomCenter = 11
        BottomRight = 12
    End Enum

    Public Enum ShowNullValuePromptOptions
        EmptyValueAndFocused = 6
    End Enum

    ''' <summary>A form of the program (a plain WinForms form).</summary>
    Public Class XtraForm
        Inherits Form

        Public Sub New()
            AddHandler Appearance.Changed, Sub(s, e) If Appearance.Options.UseBackColor Then BackColor = Appearance.BackColor
            IconOptions = New FormIconOptions(Me)
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property IconOptions As FormIconOptions
    End Class

    Public Class FormIconOptions
        Private ReadOnly _form As Form
        Private _icon As Icon

        Friend Sub New(ByVal form As Form)
            _form = form
        End Sub

        ''' <summary>
        ''' Image and LargeImage are only stored in this stub; only Icon reaches the form. In
        ''' DevExpress, setting IconOptions.Image also changes the icon the form shows.
        ''' </summary>
        Public Property Image As Image
        Public Property LargeImage As Image

        Public Property Icon As Icon
            Get
                Return _icon
            End Get
            Set(value As Icon)
                _icon = value
                If value IsNot Nothing Then _form.Icon = value
            End Set
        End Property
    End Class

    Public Class XtraUserControl
        Inherits UserControl
    End Class

    ''' <summary>A modal message box; returns the button pressed.</summary>
    Public NotInheritable Class XtraMessageBox
        Private Sub New()
        End Sub

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            ' The plain WinForms MessageBox is shown here, not DevExpress's skinned dialog. Text,
            ' caption, buttons and icon pass straight through, so callers get the same
            ' DialogResult for the same button.
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

    ' ------------------------------------------------------------------ editors

    ''' <summary>Base of all editors: holds EditValue, shows it through its Properties, raises
    ''' EditValueChanging / EditValueChanged / TextChanged (also through the Properties' events).</summary>
    Public Class BaseEdit
        Inherits Control

        Private ReadOnly _properties As RepositoryItem
        Private _editValue As Object
        Private _toolTip As String = ""
        Private Shared ReadOnly SharedToolTip As New ToolTip
        Protected Updating As Boolean

        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler

        Public Sub New()
            Me.New(Nothing)
        End Sub

        Public Sub New(ByVal item As RepositoryItem)
            If item Is Nothing Then item = New RepositoryItem
            _properties = item
            If item.OwnerEdit Is Nothing Then item.OwnerEdit = Me
            AddHandler item.PropertiesChanged, AddressOf PropertiesChangedHandler
            AddHandler item.Appearance.Changed, AddressOf PropertiesChangedHandler
            SetStyle(ControlStyles.Selectable Or ControlStyles.ContainerControl, True)
            Size = New Size(100, 20)
        End Sub

        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return _properties
            End Get
        End Property

        Public Property MenuManager As Object
        Public Property EnterMoveNextControl As Boolean
        Public Property OldEditValue As Object
        Public Property IsModified As Boolean
        Public Property AllowHtmlTextInToolTip As DefaultBoolean

        Public Property ToolTip As String
            Get
                Return _toolTip
            End Get
            Set(value As String)
                _toolTip = If(value, "")
                SharedToolTip.SetToolTip(Me, _toolTip)
            End Set
        End Property

        Public Overridable Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                SetEditValue(NormalizeValue(value), True)
            End Set
        End Property

        ''' <summary>Turns what the caller gives into the value this editor holds (e.g. text into a date).</summary>
        Protected Overridable Function NormalizeValue(ByVal value As Object) As Object
            Return value
        End Function

        ''' <summary>Stores a value, raising EditValueChanging (may cancel), EditValueChanged and TextChanged (none while the Properties load).</summary>
        Protected Sub SetEditValue(ByVal value As Object, ByVal refreshText As Boolean)
            If RepositoryItemLookUpEditBase.SameValue(_editValue, value) AndAlso (_editValue Is Nothing) = (value Is Nothing) AndAlso (_editValue Is Nothing OrElse value Is Nothing OrElse _editValue.GetType Is value.GetType) Then
                If refreshText Then RefreshDisplay()
                Return
            End If
            If _properties.IsLoading Then
                _editValue = value
                If refreshText Then RefreshDisplay()
                Return
            End If
            Dim changing As New ChangingEventArgs(_editValue, value)
            RaiseEvent EditValueChanging(Me, changing)
            If changing.Cancel Then
                RefreshDisplay()
                Return
            End If
            OldEditValue = _editValue
            _editValue = changing.NewValue
            IsModified = True
            If refreshText Then RefreshDisplay()
            OnEditValueChanged()
        End Sub

        Protected Overridable Sub OnEditValueChanged()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            OnTextChanged(EventArgs.Empty)
        End Sub

        ''' <summary>Shows the current value on the inner control.</summary>
        Protected Overridable Sub RefreshDisplay()
            Invalidate()
        End Sub

        Private Sub PropertiesChangedHandler(sender As Object, e As EventArgs)
            ApplyProperties()
            RefreshDisplay()
        End Sub

        ''' <summary>Applies settings of Properties (read-only, appearance ...) to the inner controls.</summary>
        Protected Overridable Sub ApplyProperties()
        End Sub

        ''' <summary>The text this editor shows for its value.</summary>
        Public Overridable Function GetDisplayText() As String
            Return _properties.GetDisplayText(_editValue)
        End Function

        Public Overrides Property Text As String
            Get
                Return GetDisplayText()
            End Get
            Set(value As String)
                EditValue = value
            End Set
        End Property

        Public Overridable Sub SelectAll()
        End Sub

        ''' <summary>Hands an inner control's keyboard and mouse events to this editor's events.</summary>
        Protected Sub ForwardEvents(ByVal inner As Control)
            AddHandler inner.KeyDown, Sub(s, e)
                                          OnKeyDown(e)
                                          If Not e.Handled AndAlso e.KeyCode = Keys.Enter AndAlso EnterMoveNextControl AndAlso FindForm() IsNot Nothing Then
                                              FindForm().SelectNextControl(Me, True, True, True, True)
                                              e.Handled = True
                                              e.SuppressKeyPress = True
                                          End If
                                      End Sub
            AddHandler inner.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler inner.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler inner.Click, Sub(s, e) OnClick(e)
            AddHandler inner.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler inner.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler inner.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler inner.MouseClick, Sub(s, e) OnMouseClick(e)
            AddHandler inner.MouseDoubleClick, Sub(s, e) OnMouseDoubleClick(e)
            SharedToolTip.SetToolTip(inner, _toolTip)
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            Invalidate(True)
        End Sub
    End Class

    ''' <summary>A one-line text editor (a TextBox).</summary>
    Public Class TextEdit
        Inherits BaseEdit

        Protected ReadOnly TextBox As TextBox

        Public Sub New()
            Me.New(Nothing)
        End Sub

        Public Sub New(ByVal item As RepositoryItemTextEdit)
            MyBase.New(If(item, New RepositoryItemTextEdit))
            TextBox = New TextBox With {.Dock = DockStyle.Fill, .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle}
            Controls.Add(TextBox)
            ForwardEvents(TextBox)
            AddHandler TextBox.TextChanged, AddressOf InnerTextChanged
            AddHandler TextBox.Leave, Sub(s, e) OnInnerLeave()
            ApplyProperties()
            RefreshDisplay()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property

        Protected Overrides Sub ApplyProperties()
            If TextBox Is Nothing Then Return
            Dim p = Properties
            TextBox.ReadOnly = p.ReadOnly OrElse Not TextEditable()
            ' A MaxLength of zero or less becomes the TextBox's 32767-character limit in this
            ' stub. In DevExpress, MaxLength 0 means the length is not limited.
            TextBox.MaxLength = If(p.MaxLength > 0, p.MaxLength, 32767)
            TextBox.CharacterCasing = p.CharacterCasing
            TextBox.UseSystemPasswordChar = p.UseSystemPasswordChar
            If p.Appearance.Options.UseBackColor AndAlso p.Appearance.BackColor.A = 255 Then TextBox.BackColor = p.Appearance.BackColor
            If p.Appearance.Options.UseForeColor AndAlso Not p.Appearance.ForeColor.IsEmpty Then TextBox.ForeColor = p.Appearance.ForeColor
            If p.Appearance.Options.UseFont AndAlso p.Appearance.Font IsNot Nothing Then TextBox.Font = p.Appearance.Font
            If p.Appearance.Options.UseTextOptions Then TextBox.TextAlign = p.Appearance.TextOptions.ToHorizontalAlignment
            If p.BorderStyle = BorderStyles.NoBorder Then TextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        End Sub

        ''' <summary>False where the text box only shows the value (e.g. DisableTextEditor).</summary>
        Protected Overridable Function TextEditable() As Boolean
            Return True
        End Function

        Protected Overrides Sub RefreshDisplay()
            If TextBox Is Nothing Then Return
            Dim t = GetDisplayText()
            If TextBox.Text <> t Then
                Updating = True
                Try
                    TextBox.Text = t
                Finally
                    Updating = False
                End Try
            End If
        End Sub

        Public Overrides Property Text As String
            Get
                If TextBox Is Nothing Then Return MyBase.Text
                Return TextBox.Text
            End Get
            Set(value As String)
                If TextBox Is Nothing Then Return
                TextBox.Text = If(value, "")
                If Updating OrElse Not TextEditable() Then MyBase.Text = value
            End Set
        End Property

        Public Overrides Function GetDisplayText() As String
            If EditValue Is Nothing OrElse IsDBNull(EditValue) Then Return ""
            Return Properties.GetDisplayText(EditValue)
        End Function

        Private Sub InnerTextChanged(sender As Object, e As EventArgs)
            If Updating Then Return
            Updating = True
            Try
                SetEditValue(ParseText(TextBox.Text), False)
            Finally
                Updating = False
            End Try
        End Sub

        ''' <summary>The value typed text stands for.</summary>
        Protected Overridable Function ParseText(ByVal text As String) As Object
            ' This stub does not enforce a mask while the user types. With a numeric mask, text
            ' that Decimal.TryParse rejects is kept as a String EditValue. In DevExpress, the mask
            ' stops such input from being typed at all.
            If Properties.IsNumericMask Then
                If String.IsNullOrWhiteSpace(text) Then Return Nothing
                Dim d As Decimal
                If Decimal.TryParse(text, NumberStyles.Number Or NumberStyles.AllowCurrencySymbol, CultureInfo.CurrentCulture, d) Then Return d
            End If
            Return text
        End Function

        Protected Overridable Sub OnInnerLeave()
            If Properties.IsNumericMask Then RefreshDisplay()
        End Sub

        Public Overrides Sub SelectAll()
            TextBox.SelectAll()
        End Sub

        Public Sub Copy()
            TextBox.Copy()
        End Sub

        Public Sub Cut()
            TextBox.Cut()
        End Sub

        Public Sub Paste()
            TextBox.Paste()
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            If TextBox IsNot Nothing AndAlso TextBox.Visible Then TextBox.Focus()
        End Sub
    End Class

    ''' <summary>A multi-line text editor.</summary>
    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            Me.New(Nothing)
        End Sub

        Public Sub New(ByVal item As RepositoryItemMemoEdit)
            MyBase.New(If(item, New RepositoryItemMemoEdit))
            TextBox.Multiline = True
            TextBox.AcceptsReturn = True
            ApplyProperties()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            If TextBox Is Nothing OrElse Not TextBox.Multiline Then Return
            TextBox.ScrollBars = Properties.ScrollBars
            TextBox.WordWrap = Properties.WordWrap
            TextBox.AcceptsTab = Properties.AcceptsTab
        End Sub
    End Class

    ''' <summary>A text editor with buttons (Properties.Buttons) that raise ButtonClick.</summary>
    Public Class ButtonEdit
        Inherits TextEdit

        Private ReadOnly _buttonPanel As Panel
        Private _builtFor As String

        Public Event ButtonClick As ButtonPressedEventHandler

        Public Sub New()
            Me.New(Nothing)
        End Sub

        Public Sub New(ByVal item As RepositoryItemButtonEdit)
            MyBase.New(If(item, New RepositoryItemButtonEdit))
            _buttonPanel = New Panel With {.Dock = DockStyle.Right, .Width = 0}
            Controls.Add(_buttonPanel)
            TextBox.BringToFront()
            AddHandler TextBox.MouseClick, Sub(s, e) OnTextAreaClick()
            ApplyProperties()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        Protected Overrides Function TextEditable() As Boolean
            Return Properties.TextEditStyle = TextEditStyles.Standard
        End Function

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            If _buttonPanel Is Nothing Then Return
            TextBox.Visible = Not HidesText()
            BuildButtons()
        End Sub

        ''' <summary>True where HideTextEditor leaves only the buttons (a drop-down editor still shows its text).</summary>
        Protected Overridable Function HidesText() As Boolean
            Return Properties.TextEditStyle = TextEditStyles.HideTextEditor
        End Function

        ''' <summary>The text a button shows.</summary>
        Protected Overridable Function ButtonText(ByVal b As EditorButton) As String
            Return b.GetDisplayCaption
        End Function

        Private Sub BuildButtons()
            Dim textShown = Not HidesText()
            Dim key = String.Join("|", Properties.Buttons.Select(Function(b) $"{b.Kind}:{b.GetDisplayCaption}:{b.Visible}:{b.Enabled}:{b.Width}")) & "|" & textShown.ToString
            If key = _builtFor Then Return
            _builtFor = key
            _buttonPanel.SuspendLayout()
            For Each c As Control In _buttonPanel.Controls.Cast(Of Control).ToList
                c.Dispose()
            Next
            _buttonPanel.Controls.Clear()
            Dim total = 0
            For Each b In Properties.Buttons
                If Not b.Visible Then Continue For
                Dim w = If(b.Width > 0, b.Width, If(String.IsNullOrEmpty(b.Caption), 20, TextRenderer.MeasureText(b.Caption, Font).Width + 10))
                Dim btn As New Button With {.Text = ButtonText(b), .Width = w, .Dock = DockStyle.Right, .Enabled = b.Enabled, .TabStop = False,
                                            .FlatStyle = FlatStyle.Flat, .Margin = Padding.Empty, .Padding = Padding.Empty, .Tag = b,
                                            .Font = New Font(Font.FontFamily, 7.0F)}
                btn.FlatAppearance.BorderSize = 1
                If b.ImageOptions IsNot Nothing AndAlso b.ImageOptions.Image IsNot Nothing Then
                    btn.Image = b.ImageOptions.Image
                    btn.Text = If(String.IsNullOrEmpty(b.Caption), "", b.Caption)
                End If
                Dim captured = b
                AddHandler btn.Click, Sub() PerformButtonClick(captured)
                _buttonPanel.Controls.Add(btn)
                btn.BringToFront()
                total += w
            Next
            If Not textShown Then
                _buttonPanel.Dock = DockStyle.Fill
            Else
                _buttonPanel.Dock = DockStyle.Right
                _buttonPanel.Width = total
            End If
            _buttonPanel.ResumeLayout()
        End Sub

        ''' <summary>What pressing a button does: raises ButtonPressed and ButtonClick (editor's and Properties').</summary>
        Public Overridable Sub PerformButtonClick(ByVal button As EditorButton)
            Dim e As New ButtonPressedEventArgs(button)
            RaiseEvent ButtonClick(Me, e)
            Properties.RaiseButtonClick(Me, e)
        End Sub

        ''' <summary>A click on the text area of an editor whose text cannot be typed.</summary>
        Protected Overridable Sub OnTextAreaClick()
        End Sub
    End Class

    ''' <summary>A button editor with a drop-down (opened by its Combo/DropDown button, F4 or Alt+Down).</summary>
    Public Class PopupBaseEdit
        Inherits ButtonEdit

        Private _dropDown As ToolStripDropDown

        Public Sub New()
            Me.New(Nothing)
        End Sub

        Public Sub New(ByVal item As RepositoryItemPopupBase)
            MyBase.New(If(item, New RepositoryItemPopupBase))
            AddHandler TextBox.KeyDown, Sub(s, e)
                                            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then
                                                ShowPopup()
                                                e.Handled = True
                                            End If
                                        End Sub
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemPopupBase
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemPopupBase)
            End Get
        End Property

        Public ReadOnly Property IsPopupOpen As Boolean
            Get
                Return _dropDown IsNot Nothing AndAlso _dropDown.Visible
            End Get
        End Property

        ''' <summary>Combo/DropDown buttons open the drop-down, and so does a first button with no meaning of its own
        ''' (a Glyph, or the value -5 the Designer files give their combos' arrows).</summary>
        Protected Shared Function OpensPopup(ByVal button As EditorButton) As Boolean
            Return button.Kind = ButtonPredefines.Combo OrElse button.Kind = ButtonPredefines.DropDown OrElse
                (button.Index = 0 AndAlso (button.Kind = ButtonPredefines.Glyph OrElse button.Kind = ButtonPredefines.Separator))
        End Function

        Protected Overrides Function HidesText() As Boolean
            Return False
        End Function

        Protected Overrides Function ButtonText(ByVal b As EditorButton) As String
            Dim t = MyBase.ButtonText(b)
            If t = "" AndAlso OpensPopup(b) AndAlso (b.ImageOptions Is Nothing OrElse b.ImageOptions.Image Is Nothing) Then Return "▼"
            Return t
        End Function

        Public Overrides Sub PerformButtonClick(ByVal button As EditorButton)
            If OpensPopup(button) Then
                If IsPopupOpen Then ClosePopup() Else ShowPopup()
            Else
                MyBase.PerformButtonClick(button)
            End If
        End Sub

        Protected Overrides Sub OnTextAreaClick()
            If Properties.TextEditStyle <> TextEditStyles.Standard AndAlso Not Properties.ReadOnly Then ShowPopup()
        End Sub

        ''' <summary>The control shown in the drop-down; Nothing for none.</summary>
        Protected Overridable Function CreatePopupControl() As Control
            Return Nothing
        End Function

        Public Sub ShowPopup()
            If Properties.ReadOnly OrElse Not Enabled Then Return
            Dim content = CreatePopupControl()
            If content Is Nothing Then Return
            ClosePopup()
            _dropDown = New ToolStripDropDown With {.AutoSize = True, .Padding = Padding.Empty}
            Dim host As New ToolStripControlHost(content) With {.AutoSize = False, .Size = content.Size, .Margin = Padding.Empty, .Padding = Padding.Empty}
            _dropDown.Items.Add(host)
            _dropDown.Show(Me, New Point(0, Height))
            content.Focus()
        End Sub

        Public Sub ClosePopup()
            If _dropDown IsNot Nothing Then
                Dim d = _dropDown
                _dropDown = Nothing
                d.Close()
                d.Dispose()
            End If
        End Sub
    End Class

    ''' <summary>A date editor: EditValue is a Date (or Nothing); the drop-down is a month calendar.</summary>
    Public Class DateEdit
        Inherits PopupBaseEdit

        Public Sub New()
            Me.New(Nothing)
        End Sub

        Public Sub New(ByVal item As RepositoryItemDateEdit)
            MyBase.New(If(item, New RepositoryItemDateEdit))
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        Public Property DateTime As Date
            Get
                If TypeOf EditValue Is Date Then Return CDate(EditValue)
                Return Date.MinValue
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function NormalizeValue(ByVal value As Object) As Object
            If TypeOf value Is String Then
                If String.IsNullOrWhiteSpace(CStr(value)) Then Return Nothing
                Dim d = ParseDate(CStr(value), False)
                If d.HasValue Then Return d.Value
                Return Nothing
            End If
            If TypeOf value Is DateTimeOffset Then Return CType(value, DateTimeOffset).DateTime
            Return value
        End Function

        Private Function ParseDate(ByVal text As String, ByVal exactOnly As Boolean) As Date?
            Dim d As Date
            Dim fmt = Properties.DateFormat
            If fmt.Length > 1 AndAlso Date.TryParseExact(text.Trim, fmt, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
            If fmt.Length = 1 Then
                Try
                    Dim pattern = CultureInfo.CurrentCulture.DateTimeFormat.GetAllDateTimePatterns(fmt(0))
                    If Date.TryParseExact(text.Trim, pattern, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
                Catch ex As FormatException
                End Try
            End If
            If Not exactOnly AndAlso Date.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
            Return Nothing
        End Function

        Protected Overrides Function ParseText(ByVal text As String) As Object
            If String.IsNullOrWhiteSpace(text) Then Return Nothing
            Dim d = ParseDate(text, True)
            If d.HasValue Then
                If TypeOf EditValue Is Date Then Return d.Value.Date.Add(CDate(EditValue).TimeOfDay).AddTicks(If(Properties.DateFormat.Contains("H"), -CDate(EditValue).TimeOfDay.Ticks + d.Value.TimeOfDay.Ticks, 0))
                Return d.Value
            End If
            Return EditValue
        End Function

        Protected Overrides Sub OnInnerLeave()
            RefreshDisplay()
        End Sub

        Protected Overrides Function CreatePopupControl() As Control
            Dim cal As New MonthCalendar With {.MaxSelectionCount = 1}
            If TypeOf EditValue Is Date Then cal.SetDate(CDate(EditValue))
            If Properties.MinValue > Date.MinValue Then cal.MinDate = Properties.MinValue
            If Properties.MaxValue > Date.MinValue AndAlso Properties.MaxValue > cal.MinDate Then cal.MaxDate = Properties.MaxValue
            AddHandler cal.DateSelected, Sub(s, e)
                                             Dim t = If(TypeOf EditValue Is Date, CDate(EditValue).TimeOfDay, TimeSpan.Zero)
                                             EditValue = e.Start.Date.Add(t)
                                             ClosePopup()
                                         End Sub
            AddHandler cal.KeyDown, Sub(s, e)
                                        If e.KeyCode = Keys.Enter Then
                                            EditValue = cal.SelectionStart.Date
                                            ClosePopup()
                                        ElseIf e.KeyCode = Keys.Escape Then
                                            ClosePopup()
                                        End If
                                    End Sub
            cal.Size = cal.GetPreferredSize(Size.Empty)
            Return cal
        End Function
    End Class

    ''' <summary>A spin editor: EditValue is a Decimal; Up/Down keys step by Increment.</summary>
    Public Class BaseSpinEdit
        Inherits ButtonEdit

        Public Sub New(ByVal item As RepositoryItemButtonEdit)
            MyBase.New(item)
            AddHandler TextBox.KeyDown, Sub(s, e)
                                            If e.KeyCode = Keys.Up Then
                                                Spin(1)
                                                e.Handled = True
                                            ElseIf e.KeyCode = Keys.Down Then
                                                Spin(-1)
                                                e.Handled = True
                                            End If
                                        End Sub
        End Sub

        Protected Overridable Sub Spin(ByVal direction As Integer)
        End Sub
    End Class

    Public Class SpinEdit
        Inherits BaseSpinEdit

        Public Sub New()
            Me.New(Nothing)
        End Sub

        Public Sub New(ByVal item As RepositoryItemSpinEdit)
            MyBase.New(If(item, New RepositoryItemSpinEdit))
            If MyBase.EditValue Is Nothing Then SetEditValue(0D, True)
            IsModified = False
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property

        Public Property Value As Decimal
            Get
                If EditValue Is Nothing OrElse IsDBNull(EditValue) Then Return 0D
                Try
                    Return Convert.ToDecimal(EditValue)
                Catch ex As Exception
                    Return 0D
                End Try
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function NormalizeValue(ByVal value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return value
            If TypeOf value Is String Then Return ParseText(CStr(value))
            Try
                Return Clamp(Convert.ToDecimal(value))
            Catch ex As Exception
                Return value
            End Try
        End Function

        Private Function Clamp(ByVal d As Decimal) As Decimal
            If Not Properties.IsFloatValue Then d = Decimal.Round(d, 0)
            If Properties.MaxValue > Properties.MinValue Then d = Math.Max(Properties.MinValue, Math.Min(Properties.MaxValue, d))
            Return d
        End Function

        Protected Overrides Function ParseText(ByVal text As String) As Object
            If String.IsNullOrWhiteSpace(text) Then Return Nothing
            Dim d As Decimal
            If Decimal.TryParse(text, NumberStyles.Number, CultureInfo.CurrentCulture, d) Then Return d
            Return EditValue
        End Function

        Public Overrides Function GetDisplayText() As String
            If EditValue Is Nothing OrElse IsDBNull(EditValue) Then Return ""
            If Properties.DisplayFormat.FormatType <> FormatType.None AndAlso Properties.DisplayFormat.FormatString <> "" Then Return Properties.DisplayFormat.GetDisplayText(EditValue)
            Dim m = Properties.MaskSettings.MaskExpression
            If m = "" Then m = Properties.Mask.EditMask
            If m <> "" AndAlso TypeOf EditValue Is IFormattable Then
                Try
                    Return CType(EditValue, IFormattable).ToString(m, Nothing)
                Catch ex As FormatException
                End Try
            End If
            Return Convert.ToString(EditValue)
        End Function

        Protected Overrides Sub OnInnerLeave()
            RefreshDisplay()
        End Sub

        Protected Overrides Sub Spin(ByVal direction As Integer)
            If Properties.ReadOnly Then Return
            Value = Clamp(Value + direction * Properties.Increment)
            RefreshDisplay()
        End Sub
    End Class

    ''' <summary>A time editor: EditValue is a Date whose time of day is edited.</summary>
    Public Class TimeEdit
        Inherits BaseSpinEdit

        Public Sub New()
            Me.New(Nothing)
        End Sub

        Public Sub New(ByVal item As RepositoryItemTimeEdit)
            MyBase.New(If(item, New RepositoryItemTimeEdit))
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemTimeEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTimeEdit)
            End Get
        End Property

        Public Property Time As Date
            Get
                If TypeOf EditValue Is Date Then Return CDate(EditValue)
                If TypeOf EditValue Is TimeSpan Then Return Date.MinValue.Add(CType(EditValue, TimeSpan))
                Return Date.MinValue
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function NormalizeValue(ByVal value As Object) As Object
            If TypeOf value Is String Then Return ParseText(CStr(value))
            If TypeOf value Is TimeSpan Then Return Date.MinValue.Add(CType(value, TimeSpan))
            Return value
        End Function

        Protected Overrides Function ParseText(ByVal text As String) As Object
            If String.IsNullOrWhiteSpace(text) Then Return Nothing
            Dim d As Date
            If Date.TryParseExact(text.Trim, Properties.TimeFormat, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces Or DateTimeStyles.NoCurrentDateDefault, d) Then
                Dim baseDate = If(TypeOf EditValue Is Date, CDate(EditValue).Date, Date.MinValue)
                Return baseDate.Add(d.TimeOfDay)
            End If
            Return EditValue
        End Function

        Protected Overrides Sub OnInnerLeave()
            RefreshDisplay()
        End Sub

        ''' <summary>
        ''' Each step here always adds or subtracts one minute, wherever the caret is. DevExpress
        ''' TimeEdit spins whichever part of the time the caret is in (hours, minutes or seconds).
        ''' </summary>
        Protected Overrides Sub Spin(ByVal direction As Integer)
            If Properties.ReadOnly Then Return
            EditValue = Time.AddMinutes(direction)
        End Sub
    End Class

    ''' <summary>A drop-down list of Properties.Items; EditValue is the chosen item (or typed text).</summary>
    Public Class ComboBoxEdit
        Inherits PopupBaseEdit

        Private _lastIndex As Integer = -1

        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler

        Public Sub New()
            Me.New(Nothing)
        End Sub

        Public Sub New(ByVal item As RepositoryItemComboBox)
            MyBase.New(If(item, New RepositoryItemComboBox))
            AddHandler TextBox.KeyDown, Sub(s, e)
                                            If Properties.ReadOnly OrElse e.Alt Then Return
                                            If e.KeyCode = Keys.Down AndAlso SelectedIndex < Properties.Items.Count - 1 Then
                                                SelectedIndex += 1
                                                e.Handled = True
                                            ElseIf e.KeyCode = Keys.Up AndAlso SelectedIndex > 0 Then
                                                SelectedIndex -= 1
                                                e.Handled = True
                                            End If
                                        End Sub
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                If EditValue Is Nothing Then Return -1
                Dim i = Properties.Items.IndexOf(EditValue)
                If i >= 0 Then Return i
                For j = 0 To Properties.Items.Count - 1
                    If Convert.ToString(Properties.Items(j)) = Convert.ToString(EditValue) Then Return j
                Next
                Return -1
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= Properties.Items.Count Then
                    EditValue = Nothing
                Else
                    EditValue = Properties.Items(value)
                End If
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Dim i = SelectedIndex
                If i < 0 Then Return Nothing
                Return Properties.Items(i)
            End Get
            Set(value As Object)
                EditValue = value
            End Set
        End Property

        Public Overrides Function GetDisplayText() As String
            If EditValue Is Nothing OrElse IsDBNull(EditValue) Then Return ""
            Return Convert.ToString(EditValue)
        End Function

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            Dim i = SelectedIndex
            If i <> _lastIndex Then
                _lastIndex = i
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End If
            RaiseEvent SelectedValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Function CreatePopupControl() As Control
            Dim list As New ListBox With {.IntegralHeight = False, .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle}
            For Each o In Properties.Items
                list.Items.Add(o)
            Next
            list.SelectedIndex = SelectedIndex
            list.Size = New Size(Math.Max(Width, 80), Math.Min(Math.Max(list.ItemHeight * Math.Max(Properties.Items.Count, 1) + 4, 20), 200))
            Dim choose = Sub()
                             If list.SelectedIndex >= 0 Then SelectedIndex = list.SelectedIndex
                             ClosePopup()
                         End Sub
            AddHandler list.MouseClick, Sub(s, e) choose()
            AddHandler list.KeyDown, Sub(s, e)
                                         If e.KeyCode = Keys.Enter Then choose()
                                         If e.KeyCode = Keys.Escape Then ClosePopup()
                                     End Sub
            Return list
        End Function
    End Class

    Public Class LookUpEditBase
        Inherits PopupBaseEdit

        Public Sub New(ByVal item As RepositoryItemLookUpEditBase)
            MyBase.New(item)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEditBase
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemLookUpEditBase)
            End Get
        End Property

        Public Overrides Function GetDisplayText() As String
            If EditValue Is Nothing OrElse IsDBNull(EditValue) Then Return ""
            Dim row = Properties.GetDataSourceRowByKeyValue(EditValue)
            If row Is Nothing Then Return ""
            Return Properties.GetRowDisplay(row)
        End Function

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                If String.IsNullOrEmpty(value) Then
                    EditValue = Nothing
                Else
                    Dim key = Properties.GetKeyValueByDisplayText(value)
                    If key IsNot Nothing Then EditValue = key Else RefreshDisplay()
                End If
            End Set
        End Property

        ''' <summary>Typed text selects nothing until it is left: then it must name a row (or be empty).</summary>
        Protected Overrides Function ParseText(ByVal text As String) As Object
            Return EditValue
        End Function

        Protected Overrides Sub OnInnerLeave()
            If Properties.ReadOnly OrElse Properties.TextEditStyle <> TextEditStyles.Standard Then Return
            Dim t = TextBox.Text
            If t = GetDisplayText() Then Return
            If t = "" Then
                EditValue = Nothing
                Return
            End If
            Dim match = Properties.GetRows().Cast(Of Object).FirstOrDefault(Function(r) Properties.GetRowDisplay(r).StartsWith(t, StringComparison.CurrentCultureIgnoreCase))
            If match IsNot Nothing Then EditValue = Properties.GetRowValue(match)
            RefreshDisplay()
        End Sub

        ''' <summary>The data source row of the current value.</summary>
        Public Function GetSelectedDataRow() As Object
            Return Properties.GetDataSourceRowByKeyValue(EditValue)
        End Function
    End Class

    ''' <summary>A lookup: shows DisplayMember of the Properties.DataSource row whose ValueMember is EditValue.</summary>
    Public Class LookUpEdit
        Inherits LookUpEditBase

        Public Sub New()
            Me.New(Nothing)
        End Sub

        Public Sub New(ByVal item As RepositoryItemLookUpEdit)
            MyBase.New(If(item, New RepositoryItemLookUpEdit))
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property

        Public Function GetColumnValue(ByVal fieldName As String) As Object
            Return RepositoryItemLookUpEditBase.GetFieldValue(GetSelectedDataRow(), fieldName)
        End Function

        Protected Overrides Function CreatePopupControl() As Control
            Dim rows = Properties.GetRows()
            Dim grid As New DataGridView With {.ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False,
                                               .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .AutoGenerateColumns = False,
                                               .ColumnHeadersVisible = Properties.ShowHeader, .BackgroundColor = SystemColors.Window,
                                               .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
            Dim cols = Properties.Columns.Where(Function(c) c.Visible).ToList
            If cols.Count = 0 Then cols.Add(New LookUpColumnInfo(If(Properties.DisplayMember = "", Properties.ValueMember, Properties.DisplayMember), ""))
            For Each c In cols
                grid.Columns.Add(New DataGridViewTextBoxColumn With {.HeaderText = If(c.Caption = "", c.FieldName, c.Caption), .FillWeight = Math.Max(c.Width, 1)})
            Next
            For Each r In rows
                Dim values = cols.Select(Function(c)
                                             Dim v = RepositoryItemLookUpEditBase.GetFieldValue(r, c.FieldName)
                                             If v Is Nothing OrElse IsDBNull(v) Then Return ""
                                             If c.FormatType <> FormatType.None AndAlso c.FormatString <> "" Then Return New FormatInfo With {.FormatType = c.FormatType, .FormatString = c.FormatString}.GetDisplayText(v)
                                             Return Convert.ToString(v)
                                         End Function).Cast(Of Object).ToArray
                Dim i = grid.Rows.Add(values)
                grid.Rows(i).Tag = r
            Next
            Dim current = GetSelectedDataRow()
            grid.ClearSelection()
            For Each gr As DataGridViewRow In grid.Rows
                If gr.Tag Is current AndAlso current IsNot Nothing Then
                    gr.Selected = True
                    grid.CurrentCell = gr.Cells(0)
                End If
            Next
            grid.Size = New Size(Math.Max(Width, 150), Math.Min(Math.Max(grid.RowTemplate.Height * (Math.Min(rows.Count, Properties.DropDownRows * 2) + 1) + 4, 40), 300))
            Dim choose = Sub()
                             If grid.CurrentRow IsNot Nothing Then EditValue = Properties.GetRowValue(grid.CurrentRow.Tag)
                             ClosePopup()
                         End Sub
            AddHandler grid.CellClick, Sub(s, e) If e.RowIndex >= 0 Then choose()
            AddHandler grid.KeyDown, Sub(s, e)
                                         If e.KeyCode = Keys.Enter Then
                                             e.Handled = True
                                             choose()
                                         ElseIf e.KeyCode = Keys.Escape Then
                                             ClosePopup()
                                         End If
                                     End Sub
            Return grid
        End Function
    End Class

    ''' <summary>A check box; EditValue is Boolean (or the ValueChecked/ValueUnchecked of Properties).</summary>
    Public Class CheckEdit
        Inherits BaseEdit

        Protected ReadOnly CheckBox As CheckBox

        Public Event CheckedChanged As EventHandler

        Public Sub New()
            Me.New(Nothing)
        End Sub

        Public Sub New(ByVal item As RepositoryItemCheckEdit)
            MyBase.New(If(item, New RepositoryItemCheckEdit))
            CheckBox = New CheckBox With {.Dock = DockStyle.Fill, .AutoSize = False}
            Controls.Add(CheckBox)
            ForwardEvents(CheckBox)
            AddHandler CheckBox.CheckedChanged, Sub(s, e)
                                                    If Updating Then Return
                                                    Updating = True
                                                    Try
                                                        SetEditValue(If(CheckBox.Checked, Properties.ValueChecked, Properties.ValueUnchecked), False)
                                                    Finally
                                                        Updating = False
                                                    End Try
                                                End Sub
            MyBase.EditValue = Properties.ValueUnchecked
            IsModified = False
            ApplyProperties()
            RefreshDisplay()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property

        Public Property Checked As Boolean
            Get
                Return Properties.IsChecked(EditValue)
            End Get
            Set(value As Boolean)
                EditValue = If(value, Properties.ValueChecked, Properties.ValueUnchecked)
            End Set
        End Property

        Protected Overrides Sub ApplyProperties()
            If CheckBox Is Nothing Then Return
            CheckBox.Text = Properties.Caption
            CheckBox.AutoCheck = Not Properties.ReadOnly
            If Properties.GlyphAlignment = HorzAlignment.Far Then
                CheckBox.CheckAlign = ContentAlignment.MiddleRight
                CheckBox.TextAlign = ContentAlignment.MiddleRight
            ElseIf Properties.GlyphAlignment = HorzAlignment.Center Then
                CheckBox.CheckAlign = ContentAlignment.MiddleCenter
            Else
                CheckBox.CheckAlign = ContentAlignment.MiddleLeft
            End If
            Dim a = Properties.Appearance
            If a.Options.UseForeColor AndAlso Not a.ForeColor.IsEmpty Then CheckBox.ForeColor = a.ForeColor
            If a.Options.UseBackColor AndAlso Not a.BackColor.IsEmpty Then CheckBox.BackColor = a.BackColor
            If a.Options.UseFont AndAlso a.Font IsNot Nothing Then CheckBox.Font = a.Font
        End Sub

        Protected Overrides Sub RefreshDisplay()
            If CheckBox Is Nothing Then Return
            Updating = True
            Try
                CheckBox.Checked = Checked
            Finally
                Updating = False
            End Try
        End Sub

        Public Overrides Property Text As String
            Get
                Return Properties.Caption
            End Get
            Set(value As String)
                Properties.Caption = value
            End Set
        End Property

        Protected Overrides Function NormalizeValue(ByVal value As Object) As Object
            If TypeOf value Is Integer OrElse TypeOf value Is Short OrElse TypeOf value Is Byte OrElse TypeOf value Is Long Then
                If TypeOf Properties.ValueChecked Is Boolean Then Return CLng(value) <> 0
            End If
            Return value
        End Function

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>An on/off switch (a check box showing OnText/OffText).</summary>
    Public Class ToggleSwitch
        Inherits CheckEdit

        Public Sub New()
            MyBase.New(New RepositoryItemToggleSwitch)
            CheckBox.Appearance = System.Windows.Forms.Appearance.Button
            CheckBox.TextAlign = ContentAlignment.MiddleCenter
            RefreshDisplay()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemToggleSwitch
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemToggleSwitch)
            End Get
        End Property

        Public Property IsOn As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            RefreshDisplay()
        End Sub

        Protected Overrides Sub RefreshDisplay()
            MyBase.RefreshDisplay()
            If CheckBox IsNot Nothing Then CheckBox.Text = If(Checked, Properties.OnText, Properties.OffText)
        End Sub
    End Class

    ''' <summary>Radio buttons for Properties.Items; EditValue is the chosen item's Value.</summary>
    Public Class RadioGroup
        Inherits BaseEdit

        Private ReadOnly _panel As TableLayoutPanel
        Private _selectedIndex As Integer = -1

        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            Me.New(Nothing)
        End Sub

        Public Sub New(ByVal item As RepositoryItemRadioGroup)
            MyBase.New(If(item, New RepositoryItemRadioGroup))
            _panel = New TableLayoutPanel With {.Dock = DockStyle.Fill, .Margin = Padding.Empty, .Padding = Padding.Empty}
            Controls.Add(_panel)
            ApplyProperties()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemRadioGroup)
            End Get
        End Property

        ''' <summary>The checked item (kept by the control itself: items may share a value); EditValue is its value.</summary>
        Public Property SelectedIndex As Integer
            Get
                Return _selectedIndex
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= Properties.Items.Count Then value = -1
                If value = _selectedIndex Then Return
                _selectedIndex = value
                RefreshDisplay()
                SetEditValue(If(value < 0, Nothing, Properties.Items(value).Value), False)
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Points the selection at the item holding EditValue unless the selected one holds it; True when it moved.</summary>
        Private Function SyncIndex() As Boolean
            Dim target = Properties.Items.GetItemIndexByValue(EditValue)
            Dim i = _selectedIndex
            Dim holds = i >= 0 AndAlso i < Properties.Items.Count AndAlso target >= 0 AndAlso Properties.Items.GetItemIndexByValue(Properties.Items(i).Value) = target
            If Not holds Then i = target
            If i = _selectedIndex Then Return False
            _selectedIndex = i
            Return True
        End Function

        Protected Overrides Sub ApplyProperties()
            If _panel Is Nothing Then Return
            _panel.SuspendLayout()
            _panel.Controls.Clear()
            _panel.ColumnStyles.Clear()
            _panel.RowStyles.Clear()
            Dim n = Properties.Items.Count
            Dim cols = If(Properties.Columns > 0, Properties.Columns, Math.Max(n, 1))
            Dim rows = Math.Max(1, CInt(Math.Ceiling(n / cols)))
            _panel.ColumnCount = cols
            _panel.RowCount = rows
            For c = 1 To cols
                _panel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0F / cols))
            Next
            For r = 1 To rows
                _panel.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0F / rows))
            Next
            For i = 0 To n - 1
                Dim it = Properties.Items(i)
                Dim rb As New RadioButton With {.Text = it.Description, .Enabled = it.Enabled, .Dock = DockStyle.Fill, .Tag = i, .AutoCheck = Not Properties.ReadOnly, .Margin = Padding.Empty}
                Dim index = i
                AddHandler rb.CheckedChanged, Sub(s, e)
                                                  If Updating OrElse Not rb.Checked Then Return
                                                  SelectedIndex = index
                                              End Sub
                ForwardEvents(rb)
                _panel.Controls.Add(rb, i Mod cols, i \ cols)
            Next
            _panel.ResumeLayout()
            SyncIndex()
            RefreshDisplay()
        End Sub

        Protected Overrides Sub RefreshDisplay()
            If _panel Is Nothing Then Return
            Dim sel = _selectedIndex
            Updating = True
            Try
                For Each rb As RadioButton In _panel.Controls.OfType(Of RadioButton)()
                    rb.Checked = CInt(rb.Tag) = sel
                Next
            Finally
                Updating = False
            End Try
        End Sub

        Protected Overrides Sub OnEditValueChanged()
            Dim moved = SyncIndex()
            If moved Then RefreshDisplay()
            MyBase.OnEditValueChanged()
            If moved Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>Shows an image; EditValue is an Image or its bytes.</summary>
    Public Class PictureEdit
        Inherits BaseEdit

        Private ReadOnly _picture As PictureBox

        Public Sub New()
            Me.New(Nothing)
        End Sub

        Public Sub New(ByVal item As RepositoryItemPictureEdit)
            MyBase.New(If(item, New RepositoryItemPictureEdit))
            _picture = New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}
            Controls.Add(_picture)
            ForwardEvents(_picture)
        End Sub

        Public Property Image As Image
            Get
                Return ToImage(EditValue)
            End Get
            Set(value As Image)
                EditValue = value
            End Set
        End Property

        Private Shared Function ToImage(ByVal value As Object) As Image
            If TypeOf value Is Image Then Return CType(value, Image)
            If TypeOf value Is Byte() AndAlso CType(value, Byte()).Length > 0 Then
                Try
                    Return Image.FromStream(New IO.MemoryStream(CType(value, Byte())))
                Catch ex As ArgumentException
                End Try
            End If
            Return Nothing
        End Function

        Protected Overrides Sub RefreshDisplay()
            If _picture IsNot Nothing Then _picture.Image = Image
        End Sub

        Public Overrides Function GetDisplayText() As String
            Return ""
        End Function
    End Class

    ' ------------------------------------------------------------------ other controls

    ''' <summary>A text label.</summary>
    Public Class LabelControl
        Inherits Label

        Private _autoSizeMode As LabelAutoSizeMode = LabelAutoSizeMode.Default

        Public Sub New()
            AutoSize = True
            AddHandler Appearance.Changed, Sub(s, e) ApplyAppearance()
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject

        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _autoSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                _autoSizeMode = value
                AutoSize = value = LabelAutoSizeMode.Default OrElse value = LabelAutoSizeMode.Horizontal
                FitHeight()
            End Set
        End Property

        Private Sub ApplyAppearance()
            If Appearance.Options.UseForeColor AndAlso Not Appearance.ForeColor.IsEmpty Then ForeColor = Appearance.ForeColor
            If Appearance.Options.UseBackColor AndAlso Not Appearance.BackColor.IsEmpty Then BackColor = Appearance.BackColor
            If Appearance.Options.UseFont AndAlso Appearance.Font IsNot Nothing Then Font = Appearance.Font
            If Appearance.Options.UseTextOptions OrElse Appearance.TextOptions.HAlignment <> HorzAlignment.Default OrElse Appearance.TextOptions.VAlignment <> VertAlignment.Default Then
                Dim a = Appearance.TextOptions.ToContentAlignment
                If Appearance.TextOptions.VAlignment = VertAlignment.Default Then a = CType(CInt(a) >> 4, ContentAlignment) ' top row by default
                TextAlign = a
            End If
            FitHeight()
        End Sub

        ''' <summary>Vertical auto size: the height follows the wrapped text.</summary>
        Private Sub FitHeight()
            If _autoSizeMode <> LabelAutoSizeMode.Vertical OrElse Width <= 0 Then Return
            Dim h = TextRenderer.MeasureText(Text, Font, New Size(Width - Padding.Horizontal, Integer.MaxValue), TextFormatFlags.WordBreak).Height + Padding.Vertical
            If h > 0 AndAlso h <> Height Then Height = h
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            FitHeight()
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            FitHeight()
        End Sub
    End Class

    Public Class SimpleButtonImageOptions
        Private ReadOnly _owner As Button
        Private _image As Image
        Private _location As ImageLocation
        Private _align As ImageAlignToText

        Friend Sub New(ByVal owner As Button)
            _owner = owner
        End Sub

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                _owner.Image = value
                Apply()
            End Set
        End Property

        Public Property Location As ImageLocation
            Get
                Return _location
            End Get
            Set(value As ImageLocation)
                _location = value
                Apply()
            End Set
        End Property

        Public Property ImageToTextAlignment As ImageAlignToText
            Get
                Return _align
            End Get
            Set(value As ImageAlignToText)
                _align = value
                Apply()
            End Set
        End Property

        Private Sub Apply()
            Select Case _align
                Case ImageAlignToText.TopCenter, ImageAlignToText.TopLeft, ImageAlignToText.TopRight
                    _owner.TextImageRelation = TextImageRelation.ImageAboveText
                Case ImageAlignToText.BottomCenter, ImageAlignToText.BottomLeft, ImageAlignToText.BottomRight
                    _owner.TextImageRelation = TextImageRelation.TextAboveImage
                Case ImageAlignToText.RightCenter, ImageAlignToText.RightTop, ImageAlignToText.RightBottom
                    _owner.TextImageRelation = TextImageRelation.TextBeforeImage
                Case ImageAlignToText.None
                    _owner.TextImageRelation = If(_location = ImageLocation.MiddleCenter, TextImageRelation.Overlay, TextImageRelation.ImageBeforeText)
                Case Else
                    _owner.TextImageRelation = TextImageRelation.ImageBeforeText
            End Select
            If _location = ImageLocation.MiddleCenter Then _owner.ImageAlign = ContentAlignment.MiddleCenter
        End Sub
    End Class

    ''' <summary>A push button.</summary>
    Public Class SimpleButton
        Inherits Button

        Public Sub New()
            ImageOptions = New SimpleButtonImageOptions(Me)
            TextImageRelation = TextImageRelation.ImageBeforeText
            AddHandler Appearance.Changed, Sub(s, e)
                                               If Appearance.Options.UseBackColor AndAlso Not Appearance.BackColor.IsEmpty Then BackColor = Appearance.BackColor
                                               If Appearance.Options.UseForeColor AndAlso Not Appearance.ForeColor.IsEmpty Then ForeColor = Appearance.ForeColor
                                               If Appearance.Options.UseFont AndAlso Appearance.Font IsNot Nothing Then Font = Appearance.Font
                                           End Sub
        End Sub

        Public ReadOnly Property ImageOptions As SimpleButtonImageOptions
        Public Shadows ReadOnly Property Appearance As New AppearanceObject
        Public Property ButtonStyle As BorderStyles
        ''' <summary>
        ''' ToolTip and SuperTip are only stored on this button and are never shown. In DevExpress,
        ''' a SimpleButton shows them on hover.
        ''' </summary>
        Public Property ToolTip As String = ""
        Public Property SuperTip As SuperToolTip
    End Class

    ''' <summary>A panel.</summary>
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Private _borderStyle As BorderStyles

        Public Sub New()
            AddHandler Appearance.Changed, Sub(s, e) If Appearance.Options.UseBackColor AndAlso Not Appearance.BackColor.IsEmpty Then BackColor = Appearance.BackColor
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyles)
                _borderStyle = value
                Invalidate()
            End Set
        End Property

        Protected Overridable ReadOnly Property DrawsBorder As Boolean
            Get
                Return _borderStyle <> BorderStyles.NoBorder
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If DrawsBorder Then ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub

        Protected Overrides Sub OnResize(eventargs As EventArgs)
            MyBase.OnResize(eventargs)
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GroupCaptionImageOptions
        Public Property Image As Image
    End Class

    ''' <summary>A panel with a caption bar; its header buttons (CustomHeaderButtons) raise CustomButtonClick.</summary>
    Public Class GroupControl
        Inherits PanelControl

        Private _showCaption As Boolean = True
        Private ReadOnly _buttonRects As New List(Of KeyValuePair(Of Rectangle, ButtonPanel.IBaseButton))

        Public Event CustomButtonClick As DevExpress.XtraBars.Docking2010.BaseButtonEventHandler

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            CustomHeaderButtons = New ButtonPanel.ButtonCollection
            AddHandler CustomHeaderButtons.CollectionChanged, Sub(s, e) Invalidate()
            AddHandler AppearanceCaption.Changed, Sub(s, e) Invalidate()
        End Sub

        Public ReadOnly Property CustomHeaderButtons As ButtonPanel.ButtonCollection
        Public ReadOnly Property CaptionImageOptions As New GroupCaptionImageOptions
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public Property CustomHeaderButtonsLocation As GroupElementLocation
        Public Property GroupStyle As GroupStyle
        Public Property CaptionLocation As Locations

        Public Property ShowCaption As Boolean
            Get
                Return _showCaption
            End Get
            Set(value As Boolean)
                _showCaption = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Protected ReadOnly Property CaptionHeight As Integer
            Get
                If Not _showCaption Then Return 0
                Return Math.Max(Font.Height, 16) + 6
            End Get
        End Property

        Protected ReadOnly Property CaptionAtSide As Boolean
            Get
                Return CaptionLocation = Locations.Left OrElse CaptionLocation = Locations.Right
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r = MyBase.DisplayRectangle
                Dim b = If(DrawsBorder, 1, 0)
                Dim h = CaptionHeight
                If CaptionAtSide Then
                    If CaptionLocation = Locations.Left Then r = New Rectangle(r.X + h, r.Y, r.Width - h, r.Height) Else r = New Rectangle(r.X, r.Y, r.Width - h, r.Height)
                Else
                    r = New Rectangle(r.X, r.Y + h, r.Width, r.Height - h)
                End If
                r.Inflate(-b, -b)
                If r.Width < 0 Then r.Width = 0
                If r.Height < 0 Then r.Height = 0
                Return r
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            _buttonRects.Clear()
            If Not _showCaption Then Return
            Dim g = e.Graphics
            Dim h = CaptionHeight
            Dim header As Rectangle
            If CaptionAtSide Then
                header = If(CaptionLocation = Locations.Left, New Rectangle(0, 0, h, Height), New Rectangle(Width - h, 0, h, Height))
            Else
                header = New Rectangle(0, 0, Width, h)
            End If
            Dim back = If(AppearanceCaption.Options.UseBackColor AndAlso Not AppearanceCaption.BackColor.IsEmpty, AppearanceCaption.BackColor, SystemColors.ControlLight)
            Using br As New SolidBrush(back)
                g.FillRectangle(br, header)
            End Using
            Dim fore = If(AppearanceCaption.Options.UseForeColor AndAlso Not AppearanceCaption.ForeColor.IsEmpty, AppearanceCaption.ForeColor, If(Enabled, ForeColor, SystemColors.GrayText))
            Dim font = If(AppearanceCaption.Options.UseFont AndAlso AppearanceCaption.Font IsNot Nothing, AppearanceCaption.Font, New Font(Me.Font, FontStyle.Bold))
            If CaptionAtSide Then
                Dim state = g.Save()
                g.TranslateTransform(header.X + header.Width / 2.0F, header.Y + header.Height / 2.0F)
                g.RotateTransform(If(CaptionLocation = Locations.Left, -90, 90))
                Using br As New SolidBrush(fore)
                    Dim sz = g.MeasureString(Text, font)
                    g.DrawString(Text, font, br, -sz.Width / 2, -sz.Height / 2)
                End Using
                g.Restore(state)
                Return
            End If
            Dim x = 4
            If CaptionImageOptions.Image IsNot Nothing Then
                g.DrawImage(CaptionImageOptions.Image, New Rectangle(x, (h - 16) \ 2, 16, 16))
                x += 20
            End If
            Dim textSize = TextRenderer.MeasureText(g, Text, font)
            TextRenderer.DrawText(g, Text, font, New Rectangle(x, 0, Math.Max(0, Width - x), h), fore, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            x += textSize.Width + 6
            ' Header buttons: after the caption, or at the right edge for BeforeText/Default.
            Dim widths = CustomHeaderButtons.Select(Function(b) If(b.Properties.Visible, ButtonWidth(b, g), 0)).ToList
            If CustomHeaderButtonsLocation <> GroupElementLocation.AfterText Then x = Width - widths.Sum() - 4
            For i = 0 To CustomHeaderButtons.Count - 1
                Dim b = CustomHeaderButtons(i)
                If Not b.Properties.Visible Then Continue For
                Dim r As New Rectangle(x, 2, widths(i), h - 4)
                ButtonRenderer.DrawButton(g, r, If(b.Properties.Enabled AndAlso Enabled, VisualStyles.PushButtonState.Normal, VisualStyles.PushButtonState.Disabled))
                Dim tx = r.X + 3
                If b.Properties.Image IsNot Nothing Then
                    g.DrawImage(b.Properties.Image, New Rectangle(tx, r.Y + (r.Height - 16) \ 2, 16, 16))
                    tx += 18
                End If
                TextRenderer.DrawText(g, b.Properties.Caption, Me.Font, New Rectangle(tx, r.Y, r.Right - tx, r.Height), If(b.Properties.Enabled, ForeColor, SystemColors.GrayText), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
                _buttonRects.Add(New KeyValuePair(Of Rectangle, ButtonPanel.IBaseButton)(r, b))
                x += r.Width + 2
            Next
        End Sub

        Private Function ButtonWidth(ByVal b As ButtonPanel.IBaseButton, ByVal g As Graphics) As Integer
            Dim w = 8 + If(String.IsNullOrEmpty(b.Properties.Caption), 0, TextRenderer.MeasureText(g, b.Properties.Caption, Font).Width)
            If b.Properties.Image IsNot Nothing Then w += 18
            Return Math.Max(w, 22)
        End Function

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            For Each kv In _buttonRects
                If kv.Key.Contains(e.Location) Then
                    If kv.Value.Properties.Enabled AndAlso Enabled Then PerformCustomButtonClick(kv.Value)
                    Return
                End If
            Next
        End Sub

        ''' <summary>What clicking a header button does: raises CustomButtonClick.</summary>
        Public Sub PerformCustomButtonClick(ByVal button As ButtonPanel.IBaseButton)
            RaiseEvent CustomButtonClick(Me, New DevExpress.XtraBars.Docking2010.BaseButtonEventArgs(button))
        End Sub
    End Class

    ''' <summary>One side of a SplitContainerControl.</summary>
    Public Class SplitGroupPanel
        Inherits GroupControl
        Public Sub New()
            ShowCaption = False
            BorderStyle = BorderStyles.NoBorder
        End Sub
    End Class

    ''' <summary>Two panels with a movable splitter between them.</summary>
    Public Class SplitContainerControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _splitter As Splitter
        ''' <summary>
        ''' No member here ever sets this field, so ApplyLayout always docks Panel1 on the left with
        ''' a vertical splitter. DevExpress's SplitContainerControl can also stack the panels top to
        ''' bottom through its Horizontal property.
        ''' </summary>
        Private _horizontal As Boolean = True
        Private _splitterPosition As Integer = 100

        Public Sub New()
            Panel1 = New SplitGroupPanel With {.Name = "Panel1"}
            Panel2 = New SplitGroupPanel With {.Name = "Panel2", .Dock = DockStyle.Fill}
            _splitter = New Splitter With {.Width = 5, .Height = 5}
            Controls.Add(Panel2)
            Controls.Add(_splitter)
            Controls.Add(Panel1)
            AddHandler _splitter.SplitterMoved, Sub(s, e) _splitterPosition = If(_horizontal, Panel1.Width, Panel1.Height)
            ApplyLayout()
        End Sub

        Public ReadOnly Property Panel1 As SplitGroupPanel
        Public ReadOnly Property Panel2 As SplitGroupPanel

        Public Property SplitterPosition As Integer
            Get
                Return _splitterPosition
            End Get
            Set(value As Integer)
                _splitterPosition = value
                ApplyLayout()
            End Set
        End Property

        Private Sub ApplyLayout()
            If _horizontal Then
                Panel1.Dock = DockStyle.Left
                _splitter.Dock = DockStyle.Left
                Panel1.Width = _splitterPosition
            Else
                Panel1.Dock = DockStyle.Top
                _splitter.Dock = DockStyle.Top
                Panel1.Height = _splitterPosition
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ApplyLayout()
        End Sub
    End Class

    ''' <summary>A thin line between controls.</summary>
    Public Class SeparatorControl
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property LineOrientation As Orientation = Orientation.Horizontal
        Public Property LineColor As Color = SystemColors.ControlDark

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r = New Rectangle(Padding.Left, Padding.Top, Width - Padding.Horizontal, Height - Padding.Vertical)
            Using p As New Pen(LineColor)
                If LineOrientation = Orientation.Horizontal Then
                    e.Graphics.DrawLine(p, r.Left, r.Top + r.Height \ 2, r.Right, r.Top + r.Height \ 2)
                Else
                    e.Graphics.DrawLine(p, r.Left + r.Width \ 2, r.Top, r.Left + r.Width \ 2, r.Bottom)
                End If
            End Using
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A list box.</summary>
    Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize

        Private Shared ReadOnly SharedToolTip As New ToolTip
        Private _toolTip As String = ""

        Public Sub New()
            IntegralHeight = False
        End Sub

        Public Property ToolTip As String
            Get
                Return _toolTip
            End Get
            Set(value As String)
                _toolTip = If(value, "")
                SharedToolTip.SetToolTip(Me, _toolTip)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A panel that scrolls its content.</summary>
    Public Class XtraScrollableControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New()
            AutoScroll = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SplitterControl
        Inherits Splitter
    End Class

    Public Class VScrollBar
        Inherits System.Windows.Forms.VScrollBar
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Container

    ''' <summary>Base of controls that host editors (the grid): its repository items and tooltip controller.</summary>
    Public Class EditorContainer
        Inherits Control

        Private _toolTipController As ToolTipController

        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection

        ''' <summary>Its tooltips: mouse moves over the container (and the children it names) ask the controller for the text.</summary>
        Public Property ToolTipController As ToolTipController
            Get
                Return _toolTipController
            End Get
            Set(value As ToolTipController)
                If _toolTipController IsNot Nothing Then _toolTipController.RemoveClientControl(Me)
                _toolTipController = value
                If value IsNot Nothing Then value.AddClientControl(Me)
            End Set
        End Property
    End Class

End Namespace
