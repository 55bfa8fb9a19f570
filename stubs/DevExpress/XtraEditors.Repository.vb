' Stand-in for DevExpress XtraEditors.Repository (not available here): plain WinForms replacement with the members this program uses.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository

    Public Enum CalendarView
        Classic = 1
    End Enum

    Public Enum SmallChangeUseMode
        ArrowKeysAndMouse = 2
    End Enum

    ''' <summary>An editor's settings; shared by the editor that owns it and by grid columns (ColumnEdit).
    ''' Editors built on it raise its events, with the editor as sender.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Private _readOnly As Boolean
        Private _nullText As String = ""

        ''' <summary>Raised when a setting that changes what the editor shows is changed.</summary>
        Public Event PropertiesChanged As EventHandler

        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True
        Public Property BorderStyle As BorderStyles
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property OwnerEdit As BaseEdit

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property NullText As String
            Get
                Return _nullText
            End Get
            Set(value As String)
                _nullText = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        ''' <summary>Name of the editor kind (as the grid's in-place editors name it).</summary>
        Public Overridable ReadOnly Property EditorTypeName As String
            Get
                ' Every item that doesn't override this reports "BaseEdit", and every text-based
                ' item reports "TextEdit". That covers the date, button, spin, time, combo, lookup
                ' and memo items, as well as the check, radio and picture items. In DevExpress
                ' each item reports its own editor name, such as "DateEdit".
                Return "BaseEdit"
            End Get
        End Property

        Protected Sub OnPropertiesChanged()
            RaiseEvent PropertiesChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Text shown for a value (DisplayFormat applied; NullText for an empty value).</summary>
        Public Overridable Function GetDisplayText(ByVal editValue As Object) As String
            If editValue Is Nothing OrElse IsDBNull(editValue) Then Return NullText
            If DisplayFormat.FormatType <> FormatType.None AndAlso Not String.IsNullOrEmpty(DisplayFormat.FormatString) Then Return DisplayFormat.GetDisplayText(editValue)
            Return Convert.ToString(editValue)
        End Function

        ''' <summary>A new editor of this kind, using a copy-free link to these settings (grids use it for in-place editing).</summary>
        Public Overridable Function CreateEditor() As BaseEdit
            Return New BaseEdit(Me)
        End Function

        Private _initCount As Integer

        ''' <summary>True between BeginInit and EndInit (the Designer's InitializeComponent): editors raise no change events then.</summary>
        Public ReadOnly Property IsLoading As Boolean
            Get
                Return _initCount > 0
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            OnPropertiesChanged()
        End Sub
    End Class

    Public Class MaskProperties
        Public Property EditMask As String = ""
        Public Property MaskType As DevExpress.XtraEditors.Mask.MaskType
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property BeepOnError As Boolean
    End Class

    ''' <summary>Named mask settings (e.g. "mask" -> "n2", "MaskManagerType" -> GetType(NumericMaskManager)).</summary>
    Public Class MaskSettings
        Private ReadOnly _values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Public Sub [Set](ByVal name As String, ByVal value As Object)
            _values(name) = value
        End Sub

        Public Function [Get](ByVal name As String) As Object
            Dim v As Object = Nothing
            _values.TryGetValue(name, v)
            Return v
        End Function

        Public ReadOnly Property MaskExpression As String
            Get
                Return Convert.ToString([Get]("mask"))
            End Get
        End Property

        Public ReadOnly Property IsNumeric As Boolean
            Get
                Return Object.Equals([Get]("MaskManagerType"), GetType(DevExpress.Data.Mask.NumericMaskManager))
            End Get
        End Property
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Private _maxLength As Integer
        Private _characterCasing As CharacterCasing = CharacterCasing.Normal
        Private _useSystemPasswordChar As Boolean

        Public ReadOnly Property Mask As New MaskProperties
        Public ReadOnly Property MaskSettings As New MaskSettings
        Public Property BeepOnError As Boolean
        Public Property NullValuePrompt As String = ""
        Public Property ShowNullValuePrompt As ShowNullValuePromptOptions
        Public Property AcceptsTab As Boolean

        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property CharacterCasing As CharacterCasing
            Get
                Return _characterCasing
            End Get
            Set(value As CharacterCasing)
                _characterCasing = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property UseSystemPasswordChar As Boolean
            Get
                Return _useSystemPasswordChar
            End Get
            Set(value As Boolean)
                _useSystemPasswordChar = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "TextEdit"
            End Get
        End Property

        ''' <summary>True when the mask makes this a numeric editor.</summary>
        Public ReadOnly Property IsNumericMask As Boolean
            Get
                Return Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric OrElse MaskSettings.IsNumeric
            End Get
        End Property

        Public Overrides Function GetDisplayText(ByVal editValue As Object) As String
            If editValue Is Nothing OrElse IsDBNull(editValue) Then Return NullText
            If DisplayFormat.FormatType = FormatType.None OrElse String.IsNullOrEmpty(DisplayFormat.FormatString) Then
                Dim maskText = If(Not String.IsNullOrEmpty(Mask.EditMask), Mask.EditMask, MaskSettings.MaskExpression)
                If IsNumericMask AndAlso Not String.IsNullOrEmpty(maskText) AndAlso Not TypeOf editValue Is String Then
                    Dim f = TryCast(editValue, IFormattable)
                    If f IsNot Nothing Then
                        Try
                            Return f.ToString(maskText, Nothing)
                        Catch ex As FormatException
                        End Try
                    End If
                End If
            End If
            Return MyBase.GetDisplayText(editValue)
        End Function

        Public Overrides Function CreateEditor() As BaseEdit
            Return New TextEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
        Public Property ScrollBars As ScrollBars = ScrollBars.Vertical
        Public Property WordWrap As Boolean = True

        Public Overrides Function CreateEditor() As BaseEdit
            Return New MemoEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Private _textEditStyle As TextEditStyles = TextEditStyles.Standard

        Public Event ButtonClick As ButtonPressedEventHandler

        Public Sub New()
            Buttons = New EditorButtonCollection
            AddHandler Buttons.CollectionChanged, Sub(s, e) OnPropertiesChanged()
            ' AddDefaultButtons adds nothing for a plain button item, a spin item or a time item,
            ' so these start with an empty Buttons collection. In DevExpress, a new ButtonEdit
            ' item starts with an ellipsis button, and spin and time items start with their spin
            ' button.
            AddDefaultButtons()
        End Sub

        ''' <summary>The button a new editor of this kind shows before the designer adds its own.</summary>
        Protected Overridable Sub AddDefaultButtons()
        End Sub

        Public ReadOnly Property Buttons As EditorButtonCollection
        Public Property ButtonsStyle As BorderStyles

        Public Property TextEditStyle As TextEditStyles
            Get
                Return _textEditStyle
            End Get
            Set(value As TextEditStyles)
                _textEditStyle = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Sub RaiseButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(sender, e)
        End Sub

        Public Overrides Function CreateEditor() As BaseEdit
            Return New ButtonEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit

        ''' <summary>Drop-down editors (combo, date, lookup) start with their arrow; the Designer's list replaces it.</summary>
        Protected Overrides Sub AddDefaultButtons()
            If TypeOf Me Is RepositoryItemComboBox OrElse TypeOf Me Is RepositoryItemDateEdit OrElse TypeOf Me Is RepositoryItemLookUpEditBase Then
                Buttons.Add(New EditorButton(ButtonPredefines.Combo))
                Buttons.Varsayilan = True
            End If
        End Sub

        Public Property PopupSizeable As Boolean = True
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase

        Public Sub New()
            DisplayFormat.FormatType = FormatType.DateTime
            DisplayFormat.FormatString = "d"
            EditFormat.FormatType = FormatType.DateTime
            EditFormat.FormatString = "d"
        End Sub

        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit
        Public Property CalendarTimeEditing As DefaultBoolean = DefaultBoolean.Default
        Public Property VistaDisplayMode As DefaultBoolean = DefaultBoolean.Default
        Public Property CalendarView As CalendarView
        Public Property MinValue As Date = Date.MinValue
        Public Property MaxValue As Date = Date.MinValue

        ''' <summary>The format used to show and read dates: the mask if set, else the display format.</summary>
        Public ReadOnly Property DateFormat As String
            Get
                If Not String.IsNullOrEmpty(Mask.EditMask) Then Return Mask.EditMask
                If Not String.IsNullOrEmpty(MaskSettings.MaskExpression) Then Return MaskSettings.MaskExpression
                If Not String.IsNullOrEmpty(DisplayFormat.FormatString) Then Return DisplayFormat.FormatString
                Return "d"
            End Get
        End Property

        Public Overrides Function GetDisplayText(ByVal editValue As Object) As String
            If editValue Is Nothing OrElse IsDBNull(editValue) Then Return NullText
            If TypeOf editValue Is Date Then
                Try
                    Return CDate(editValue).ToString(DateFormat)
                Catch ex As FormatException
                    Return CDate(editValue).ToShortDateString
                End Try
            End If
            Return Convert.ToString(editValue)
        End Function

        Public Overrides Function CreateEditor() As BaseEdit
            Return New DateEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Public Property IsFloatValue As Boolean = True
        Public Property MinValue As Decimal
        Public Property MaxValue As Decimal
        Public Property Increment As Decimal = 1D

        Public Overrides Function CreateEditor() As BaseEdit
            Return New SpinEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit

        Public Sub New()
            Mask.EditMask = "HH:mm"
        End Sub

        ''' <summary>The format used to show and read times.</summary>
        Public ReadOnly Property TimeFormat As String
            Get
                If Not String.IsNullOrEmpty(MaskSettings.MaskExpression) Then Return MaskSettings.MaskExpression
                If Not String.IsNullOrEmpty(Mask.EditMask) Then Return Mask.EditMask
                If Not String.IsNullOrEmpty(DisplayFormat.FormatString) Then Return DisplayFormat.FormatString
                Return "HH:mm"
            End Get
        End Property

        Public Overrides Function GetDisplayText(ByVal editValue As Object) As String
            If editValue Is Nothing OrElse IsDBNull(editValue) Then Return NullText
            Try
                If TypeOf editValue Is Date Then Return CDate(editValue).ToString(TimeFormat)
                If TypeOf editValue Is TimeSpan Then Return Date.Today.Add(CType(editValue, TimeSpan)).ToString(TimeFormat)
            Catch ex As FormatException
            End Try
            Return Convert.ToString(editValue)
        End Function

        Public Overrides Function CreateEditor() As BaseEdit
            Return New TimeEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase

        Public Sub New()
            Items = New ComboBoxItemCollection
            AddHandler Items.CollectionChanged, Sub(s, e) OnPropertiesChanged()
        End Sub

        Public ReadOnly Property Items As ComboBoxItemCollection
        Public Property DropDownRows As Integer = 7

        Public Overrides Function CreateEditor() As BaseEdit
            Return New ComboBoxEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemFontEdit
        Inherits RepositoryItemComboBox
    End Class

    Public Class RepositoryItemMemoExEdit
        Inherits RepositoryItemPopupBase
        Public Property ShowIcon As Boolean = True
        Public Property PopupFormSize As Size

        Public Overrides Function CreateEditor() As BaseEdit
            ' This returns a plain MemoEdit built on a fresh, separate memo item, so none of this
            ' item's own settings reach the editor. In DevExpress, CreateEditor gives a MemoExEdit
            ' that uses this item's settings.
            Return New MemoEdit(New RepositoryItemMemoEdit)
        End Function
    End Class

    ''' <summary>Settings of a lookup: rows from DataSource, shown by DisplayMember, valued by ValueMember.</summary>
    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase

        Private _dataSource As Object
        Private _displayMember As String = ""
        Private _valueMember As String = ""

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(value As String)
                _displayMember = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(value As String)
                _valueMember = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        ''' <summary>The rows of DataSource (DataTable, DataView, BindingSource or any list).</summary>
        Public Function GetRows() As IList
            Return ListOf(_dataSource)
        End Function

        Friend Shared Function ListOf(ByVal source As Object) As IList
            If source Is Nothing Then Return New ArrayList
            If TypeOf source Is DataTable Then Return CType(source, DataTable).DefaultView
            If TypeOf source Is DataSet AndAlso CType(source, DataSet).Tables.Count > 0 Then Return CType(source, DataSet).Tables(0).DefaultView
            If TypeOf source Is IList Then Return CType(source, IList)
            If TypeOf source Is IListSource Then Return CType(source, IListSource).GetList
            If TypeOf source Is IEnumerable Then Return New ArrayList(CType(source, IEnumerable).Cast(Of Object).ToList)
            Return New ArrayList
        End Function

        ''' <summary>A field of a row (DataRowView, DataRow or object property); the row itself for an empty name.</summary>
        Public Shared Function GetFieldValue(ByVal row As Object, ByVal fieldName As String) As Object
            If row Is Nothing Then Return Nothing
            If String.IsNullOrEmpty(fieldName) Then Return row
            If TypeOf row Is DataRowView Then
                Dim v = CType(row, DataRowView)
                If v.Row.Table.Columns.Contains(fieldName) Then Return v(fieldName)
                Return Nothing
            End If
            If TypeOf row Is DataRow Then
                Dim r = CType(row, DataRow)
                If r.Table.Columns.Contains(fieldName) Then Return r(fieldName)
                Return Nothing
            End If
            Dim p = TypeDescriptor.GetProperties(row).Find(fieldName, True)
            If p Is Nothing Then Return Nothing
            Return p.GetValue(row)
        End Function

        Public Function GetRowValue(ByVal row As Object) As Object
            Return GetFieldValue(row, ValueMember)
        End Function

        Public Function GetRowDisplay(ByVal row As Object) As String
            Dim v = GetFieldValue(row, If(String.IsNullOrEmpty(DisplayMember), ValueMember, DisplayMember))
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            Return Convert.ToString(v)
        End Function

        Friend Shared Function SameValue(ByVal a As Object, ByVal b As Object) As Boolean
            If a Is Nothing OrElse IsDBNull(a) Then Return b Is Nothing OrElse IsDBNull(b)
            If b Is Nothing OrElse IsDBNull(b) Then Return False
            If a.Equals(b) Then Return True
            If IsNumeric(a) AndAlso IsNumeric(b) AndAlso Not TypeOf a Is String AndAlso Not TypeOf b Is String Then
                Try
                    Return CDec(a) = CDec(b)
                Catch ex As Exception
                End Try
            End If
            Return String.Equals(Convert.ToString(a), Convert.ToString(b), StringComparison.Ordinal)
        End Function

        ''' <summary>The row whose ValueMember equals value, or Nothing.</summary>
        Public Function GetDataSourceRowByKeyValue(ByVal value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
            For Each row In GetRows()
                If SameValue(GetRowValue(row), value) Then Return row
            Next
            Return Nothing
        End Function

        Public Function GetKeyValueByDisplayText(ByVal text As String) As Object
            For Each row In GetRows()
                If String.Equals(GetRowDisplay(row), text, StringComparison.CurrentCultureIgnoreCase) Then Return GetRowValue(row)
            Next
            Return Nothing
        End Function

        Public Overrides Function GetDisplayText(ByVal editValue As Object) As String
            If editValue Is Nothing OrElse IsDBNull(editValue) Then Return NullText
            Dim row = GetDataSourceRowByKeyValue(editValue)
            If row Is Nothing Then Return If(GetRows().Count = 0, Convert.ToString(editValue), NullText)
            Return GetRowDisplay(row)
        End Function
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public Sub New()
            Columns = New LookUpColumnInfoCollection
        End Sub

        Public ReadOnly Property Columns As LookUpColumnInfoCollection
        Public Property ShowHeader As Boolean = True
        Public Property ShowFooter As Boolean = True
        Public Property SearchMode As SearchMode
        Public Property DropDownRows As Integer = 7

        Public Overrides Function CreateEditor() As BaseEdit
            Return New LookUpEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Private _caption As String = ""

        Public Property GlyphAlignment As HorzAlignment
        Public Property NullStyle As StyleIndeterminate
        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        Public Overrides Function GetDisplayText(ByVal editValue As Object) As String
            Return If(IsChecked(editValue), "✔", "")
        End Function

        Public Function IsChecked(ByVal editValue As Object) As Boolean
            If editValue Is Nothing OrElse IsDBNull(editValue) Then Return False
            If RepositoryItemLookUpEditBase.SameValue(editValue, ValueChecked) Then Return True
            If TypeOf editValue Is Boolean Then Return CBool(editValue)
            If IsNumeric(editValue) Then Return CDec(editValue) <> 0D
            Dim b As Boolean
            If Boolean.TryParse(Convert.ToString(editValue), b) Then Return b
            Return False
        End Function

        Public Overrides Function CreateEditor() As BaseEdit
            Return New CheckEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemToggleSwitch
        Inherits RepositoryItemCheckEdit
        Public Property OnText As String = "On"
        Public Property OffText As String = "Off"
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem

        Public Sub New()
            Items = New RadioGroupItemCollection
            AddHandler Items.CollectionChanged, Sub(s, e) OnPropertiesChanged()
        End Sub

        Public ReadOnly Property Items As RadioGroupItemCollection
        Public Property Columns As Integer

        Public Overrides Function GetDisplayText(ByVal editValue As Object) As String
            Dim i = Items.GetItemIndexByValue(editValue)
            If i < 0 Then Return MyBase.GetDisplayText(editValue)
            Return Items(i).Description
        End Function
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Public Property SizeMode As PictureSizeMode

        Public Overrides Function GetDisplayText(ByVal editValue As Object) As String
            Return ""
        End Function

        Public Overrides Function CreateEditor() As BaseEdit
            Return New PictureEdit(Me)
        End Function
    End Class

    ''' <summary>Repository items held by a grid or a bar manager.</summary>
    Public Class RepositoryItemCollection
        Inherits Collection(Of RepositoryItem)

        Public Sub AddRange(ByVal items As RepositoryItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        Numeric = 3
        Regular = 5
    End Enum
End Namespace
