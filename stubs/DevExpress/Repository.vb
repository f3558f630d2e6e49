' Stand-in for the DevExpress WinForms controls (DevExpress.XtraEditors.Repository and .Controls):
' editor settings (RepositoryItem*) shared by stand-alone editors and grid in-place editors, editor buttons, lookup columns.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Glyph = 0
        Close = 1
        Right = 2
        Left = 3
        Up = 4
        Down = 5
        OK = 6
        Plus = 7
        Minus = 8
        Redo = 9
        Undo = 10
        Combo = 11
        SpinUp = 12
        SpinDown = 13
        SpinRight = 14
        SpinLeft = 15
        Ellipsis = 16
        Delete = 17
        DropDown = 18
        Search = 19
        Clear = 20
        Separator = 21
        OpenText = 22
    End Enum
    Public Enum TextEditStyles
        Standard = 0
        DisableTextEditor = 1
        HideTextEditor = 2
    End Enum
    Public Enum BorderStyles
        [Default] = 0
        NoBorder = 1
        Simple = 2
        Flat = 3
        HotFlat = 4
        UltraFlat = 5
        Style3D = 6
        Office2003 = 7
    End Enum
    Public Enum PictureSizeMode
        Clip = 0
        Stretch = 1
        Zoom = 2
        Squeeze = 3
        StretchHorizontal = 4
        StretchVertical = 5
    End Enum
    Public Enum CameraMenuItemVisibility
        Auto = 0
        Always = 1
        Never = 2
    End Enum
    Public Enum ShowDropDown
        Never = 0
        SingleClick = 1
        DoubleClick = 2
    End Enum

    Partial Public Class EditorButtonImageOptions
        Public Property Image As Image
        Public Property ImageIndex As Integer = -1
        Public Property Images As Object
        Public Property SvgImage As Object
        Public Property SvgImageSize As Size
        Public Property Location As Integer
        Public Property ImageToTextAlignment As Integer
    End Class

    Partial Public Class EditorButton
        Public Sub New()
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean, imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut, appearance As AppearanceObject, appearanceHovered As AppearanceObject, appearancePressed As AppearanceObject, appearanceDisabled As AppearanceObject, toolTip As String, tag As Object, superTip As SuperToolTip, toolTipAnchor As ToolTipAnchor)
            Me.Kind = kind
            Me.Caption = caption
            Me.Width = width
            Me.Enabled = enabled
            Me.Visible = visible
            Me.IsLeft = isLeft
            If imageOptions IsNot Nothing Then Me.ImageOptions = imageOptions
            Me.Shortcut = shortcut
            Me.ToolTip = toolTip
            Me.Tag = tag
            Me.SuperTip = superTip
        End Sub
        Public Property Kind As ButtonPredefines = ButtonPredefines.Ellipsis
        Public Property Caption As String = ""
        Public Property Width As Integer = -1
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property IsLeft As Boolean
        Public Property ImageOptions As New EditorButtonImageOptions()
        Public Property Shortcut As KeyShortcut
        Public Property ToolTip As String
        Public Property Tag As Object
        Public Property SuperTip As SuperToolTip
        Public Property Appearance As New AppearanceObject()
        Public Property Image As Image
            Get
                Return ImageOptions.Image
            End Get
            Set(value As Image)
                ImageOptions.Image = value
            End Set
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return If(Collection Is Nothing, -1, Collection.IndexOf(Me))
            End Get
        End Property
        Friend Collection As EditorButtonCollection
        ' Text shown on the stand-in's button.
        Public Function DisplayCaption() As String
            If Not String.IsNullOrEmpty(Caption) Then Return Caption
            Select Case Kind
                Case ButtonPredefines.Combo, ButtonPredefines.DropDown, ButtonPredefines.Down : Return "v"
                Case ButtonPredefines.Delete, ButtonPredefines.Close, ButtonPredefines.Clear : Return "x"
                Case ButtonPredefines.Search : Return "?"
                Case ButtonPredefines.Plus : Return "+"
                Case ButtonPredefines.Minus : Return "-"
                Case ButtonPredefines.OK : Return "OK"
                Case ButtonPredefines.Glyph : Return If(Image Is Nothing, "...", "")
                Case Else : Return "..."
            End Select
        End Function
    End Class

    Partial Public Class EditorButtonCollection
        Inherits Collection(Of EditorButton)
        Public Event CollectionChanged As EventHandler
        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            item.Collection = Me
            MyBase.InsertItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Public Sub Assign(other As EditorButtonCollection)
            Clear()
            For Each b In other
                Add(b)
            Next
        End Sub
    End Class

    Partial Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class
    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Partial Public Class ChangingEventArgs
        Inherits CancelEventArgs
        Public Sub New(oldValue As Object, newValue As Object)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub
        Public ReadOnly Property OldValue As Object
        Public Property NewValue As Object
    End Class
    Partial Public Class CustomDisplayTextEventArgs
        Inherits EventArgs
        Public Sub New(value As Object, displayText As String)
            Me.Value = value
            Me.DisplayText = displayText
        End Sub
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
    End Class
    Public Delegate Sub ChangingEventHandler(sender As Object, e As ChangingEventArgs)

    Partial Public Class LookUpColumnInfo
        Public Sub New()
        End Sub
        Public Sub New(fieldName As String)
            Me.FieldName = fieldName
        End Sub
        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName
            Me.Caption = caption
        End Sub
        Public Sub New(fieldName As String, width As Integer)
            Me.FieldName = fieldName
            Me.Width = width
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer)
            Me.FieldName = fieldName
            Me.Caption = caption
            Me.Width = width
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String, visible As Boolean, alignment As HorzAlignment, sortOrder As DevExpress.Data.ColumnSortOrder, allowSort As DefaultBoolean)
            Me.New(fieldName, caption, width)
            Me.FormatType = formatType
            Me.FormatString = formatString
            Me.Visible = visible
            Me.Alignment = alignment
            Me.SortOrder = sortOrder
        End Sub
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 20
        Public Property Visible As Boolean = True
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
        Public Property Alignment As HorzAlignment
        Public Property SortOrder As DevExpress.Data.ColumnSortOrder
    End Class

    Partial Public Class LookUpColumnInfoCollection
        Inherits Collection(Of LookUpColumnInfo)
        Public Sub AddRange(cols As LookUpColumnInfo())
            For Each c In cols
                Add(c)
            Next
        End Sub
        Default Public Overloads ReadOnly Property Item(fieldName As String) As LookUpColumnInfo
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Public ReadOnly Property VisibleCount As Integer
            Get
                Return Me.Where(Function(c) c.Visible).Count()
            End Get
        End Property
    End Class

    Partial Public Class ComboBoxItemCollection
        Inherits Collection(Of Object)
        Public Event CollectionChanged As EventHandler
        Public Sub AddRange(items As Object())
            For Each o In items
                Add(o)
            Next
        End Sub
        Public Sub BeginUpdate()
        End Sub
        Public Sub EndUpdate()
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As Object)
            MyBase.InsertItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Partial Public Class RadioGroupItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
        Public Sub New(value As Object, description As String, enabled As Boolean)
            Me.New(value, description)
            Me.Enabled = enabled
        End Sub
        Public Sub New(value As Object, description As String, enabled As Boolean, tag As Object)
            Me.New(value, description, enabled)
            Me.Tag = tag
        End Sub
        Public Property Value As Object
        Public Property Description As String
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
    End Class
    Partial Public Class RadioGroupItemCollection
        Inherits Collection(Of RadioGroupItem)
        Public Event CollectionChanged As EventHandler
        Public Sub AddRange(items As RadioGroupItem())
            For Each o In items
                Add(o)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As RadioGroupItem)
            MyBase.InsertItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Partial Public Class CheckedListBoxItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
        Public Sub New(value As Object, description As String, checkState As CheckState)
            Me.New(value, description)
            Me.CheckState = checkState
        End Sub
        Public Property Value As Object
        Public Property Description As String
        Public Property CheckState As CheckState
        Public Property Enabled As Boolean = True
        Public Overrides Function ToString() As String
            Return If(Description, Convert.ToString(Value))
        End Function
    End Class
    Partial Public Class CheckedListBoxItemCollection
        Inherits Collection(Of CheckedListBoxItem)
        Public Overloads Sub Add(value As Object)
            MyBase.Add(New CheckedListBoxItem(value))
        End Sub
        Public Overloads Sub Add(value As Object, description As String)
            MyBase.Add(New CheckedListBoxItem(value, description))
        End Sub
        Public Overloads Sub Add(value As Object, description As String, state As CheckState, enabled As Boolean)
            MyBase.Add(New CheckedListBoxItem(value, description, state))
        End Sub
        Public Sub AddRange(items As CheckedListBoxItem())
            For Each o In items
                MyBase.Add(o)
            Next
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None = 0
        DateTime = 1
        DateTimeAdvancingCaret = 2
        Numeric = 3
        RegEx = 4
        Regular = 5
        Simple = 6
        Custom = 7
        TimeSpan = 8
    End Enum
    Partial Public Class MaskProperties
        Public Property MaskType As MaskType
        Public Property EditMask As String = ""
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property IgnoreMaskBlank As Boolean = True
        Public Property SaveLiteral As Boolean = True
        Public Property ShowPlaceHolders As Boolean = True
        Public Property AutoComplete As Integer
        Public Property BeepOnError As Boolean
        Public Property PlaceHolder As Char = "_"c
        Public Property Culture As Globalization.CultureInfo
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Partial Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        ' Raised when a setting that the editors show changes.
        Public Event PropertiesChanged As EventHandler
        Public Sub NotifyChanged()
            RaiseEvent PropertiesChanged(Me, EventArgs.Empty)
        End Sub
        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler
        Public Event CustomDisplayText As EventHandler(Of CustomDisplayTextEventArgs)
        Public Event KeyDown As KeyEventHandler
        Public Event Validating As CancelEventHandler
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True
        Private _readOnly As Boolean
        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                NotifyChanged()
            End Set
        End Property
        Public Property Enabled As Boolean = True
        Private _nullText As String = ""
        Public Property NullText As String
            Get
                Return _nullText
            End Get
            Set(value As String)
                _nullText = value
                NotifyChanged()
            End Set
        End Property
        Public Property NullValuePrompt As String = ""
        Public Property MaxLength As Integer
        Public Property BorderStyle As BorderStyles
        Public Property AllowFocused As Boolean = True
        Public Property Tag As Object
        Public Property AllowHtmlDraw As DefaultBoolean
        Public Property Appearance As New AppearanceObject()
        Public Property AppearanceReadOnly As New AppearanceObject()
        Public Property AppearanceFocused As New AppearanceObject()
        Public Property AppearanceDisabled As New AppearanceObject()
        Public Property DisplayFormat As New FormatInfo()
        Public Property EditFormat As New FormatInfo()
        Public Property Mask As New DevExpress.XtraEditors.Mask.MaskProperties()
        Public Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Public Property ExportMode As Integer
        Public ReadOnly Property Buttons As New EditorButtonCollection()
        Private _textEditStyle As TextEditStyles
        Public Property TextEditStyle As TextEditStyles
            Get
                Return _textEditStyle
            End Get
            Set(value As TextEditStyles)
                _textEditStyle = value
                NotifyChanged()
            End Set
        End Property
        Public Property OwnerEdit As BaseEdit
        Public Overridable ReadOnly Property EditorTypeName As String
            Get
                Return "TextEdit"
            End Get
        End Property
        ' Makes a stand-alone editor for this setting (grid in-place editing).
        Public Overridable Function CreateEditor() As BaseEdit
            Dim e As New TextEdit()
            e.AttachProperties(Me)
            Return e
        End Function
        Public Overridable Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return NullText
            Dim f = If(DisplayFormat.FormatString <> "", DisplayFormat, Nothing)
            If f Is Nothing AndAlso Mask.UseMaskAsDisplayFormat AndAlso Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric AndAlso Mask.EditMask <> "" Then
                f = New FormatInfo() With {.FormatType = FormatType.Numeric, .FormatString = Mask.EditMask}
            End If
            Dim t As String
            If f IsNot Nothing Then t = f.GetDisplayText(value) Else t = Convert.ToString(value)
            Dim a As New CustomDisplayTextEventArgs(value, t)
            RaiseEvent CustomDisplayText(Me, a)
            Return a.DisplayText
        End Function
        Public Overridable Function GetDisplayText(format As FormatInfo, value As Object) As String
            Return GetDisplayText(value)
        End Function
        Public Sub BeginUpdate()
        End Sub
        Public Sub EndUpdate()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            NotifyChanged()
        End Sub
        Public Overridable Sub Assign(item As RepositoryItem)
        End Sub
        Friend Sub OnEditValueChanged(sender As Object, e As EventArgs)
            RaiseEvent EditValueChanged(sender, e)
        End Sub
        Friend Sub OnEditValueChanging(sender As Object, e As ChangingEventArgs)
            RaiseEvent EditValueChanging(sender, e)
        End Sub
        Friend Sub OnButtonClick(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(sender, e)
        End Sub
        Friend Sub OnButtonPressed(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonPressed(sender, e)
        End Sub
        Friend Sub OnKeyDown(sender As Object, e As KeyEventArgs)
            RaiseEvent KeyDown(sender, e)
        End Sub
        Friend Sub OnClick(sender As Object, e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub
        Friend Sub OnDoubleClick(sender As Object, e As EventArgs)
            RaiseEvent DoubleClick(sender, e)
        End Sub
        Friend Sub OnValidating(sender As Object, e As CancelEventArgs)
            RaiseEvent Validating(sender, e)
        End Sub
    End Class

    Partial Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public Property CharacterCasing As CharacterCasing
        Public Property PasswordChar As Char
        Public Property UseSystemPasswordChar As Boolean
        Public Property HideSelection As Boolean = True
        Public Property ContextImageOptions As New ContextImageOptions()
        Public Property AllowGlyphSkinning As DefaultBoolean
    End Class

    Partial Public Class ContextImageOptions
        Public Property Image As Image
        Public Property Alignment As ContextImageAlignment
        Public Property AllowGlyphSkinning As DefaultBoolean
        Public Property AllowChangeAnimation As DefaultBoolean
        Public Property SvgImage As Object
    End Class

    Partial Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        ' The button shown when the designer adds none (designer code adds the default one itself).
        Private _defaultButton As EditorButton
        Public Function ShownButtons() As IList(Of EditorButton)
            If Buttons.Count > 0 OrElse TypeOf Me Is RepositoryItemMemoEdit OrElse TypeOf Me Is RepositoryItemPictureEdit Then Return Buttons
            If _defaultButton Is Nothing Then _defaultButton = New EditorButton(DefaultButtonKind())
            Return New List(Of EditorButton) From {_defaultButton}
        End Function
        Public Overridable Function DefaultButtonKind() As ButtonPredefines
            Return ButtonPredefines.Ellipsis
        End Function
        Public Property ButtonsStyle As BorderStyles
        Public Overrides Function CreateEditor() As BaseEdit
            Dim e As New ButtonEdit()
            e.AttachProperties(Me)
            Return e
        End Function
    End Class

    Partial Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
        Public Overrides Function DefaultButtonKind() As ButtonPredefines
            Return ButtonPredefines.Combo
        End Function
        Public Property PopupSizeable As Boolean = True
        Public Property ShowDropDown As ShowDropDown = ShowDropDown.SingleClick
        Public Property PopupFormSize As Size
        Public Property PopupFormMinSize As Size
        Public Property CloseUpKey As KeyShortcut
        Public Property ImmediatePopup As Boolean
        Public Event Closed As EventHandler
        Public Event Popup As EventHandler
        Public Event QueryPopUp As CancelEventHandler
        Friend Sub OnPopup(sender As Object)
            RaiseEvent Popup(sender, EventArgs.Empty)
        End Sub
        Friend Sub OnClosed(sender As Object)
            RaiseEvent Closed(sender, EventArgs.Empty)
        End Sub
    End Class

    Partial Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase
        Private _dataSource As Object
        Public Event DataSourceChanged As EventHandler
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ValueMember As String = ""
        Public Property DisplayMember As String = ""
        Public Property ShowHeader As Boolean = True
        Public Property ShowFooter As Boolean = True
        Public Property BestFitMode As Integer
        Public Property SearchMode As Integer
        Public Property AutoSearchColumnIndex As Integer
        Public Property DropDownRows As Integer = 7
        Public Property ProcessNewValue As Boolean
        Public Event ProcessNewValueEvent As EventHandler
        ' The rows of the data source as DataRowView / objects.
        Public Function GetRows() As IList
            Dim ds = _dataSource
            If TypeOf ds Is DataSet Then ds = DirectCast(ds, DataSet).Tables(0)
            If TypeOf ds Is DataTable Then Return DirectCast(ds, DataTable).DefaultView
            If TypeOf ds Is BindingSource Then Return DirectCast(ds, BindingSource)
            If TypeOf ds Is IListSource Then Return DirectCast(ds, IListSource).GetList()
            Return TryCast(ds, IList)
        End Function
        Public Shared Function FieldOf(row As Object, field As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(field) Then Return row
            Dim drv = TryCast(row, DataRowView)
            If drv IsNot Nothing Then
                If drv.Row.Table.Columns.Contains(field) Then Return drv(field)
                Return Nothing
            End If
            Dim dr = TryCast(row, DataRow)
            If dr IsNot Nothing Then Return If(dr.Table.Columns.Contains(field), dr(field), Nothing)
            Dim p = TypeDescriptor.GetProperties(row).Find(field, True)
            If p IsNot Nothing Then Return p.GetValue(row)
            Return Nothing
        End Function
        Public Function GetRowByKeyValue(keyValue As Object) As Object
            Dim rows = GetRows()
            If rows Is Nothing OrElse keyValue Is Nothing OrElse IsDBNull(keyValue) Then Return Nothing
            For Each r In rows
                Dim v = FieldOf(r, If(ValueMember = "", DisplayMember, ValueMember))
                If ValuesEqual(v, keyValue) Then Return r
            Next
            Return Nothing
        End Function
        Public Shared Function ValuesEqual(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse IsDBNull(a) Then Return b Is Nothing OrElse IsDBNull(b)
            If b Is Nothing OrElse IsDBNull(b) Then Return False
            If a.Equals(b) Then Return True
            Return String.Equals(Convert.ToString(a).Trim(), Convert.ToString(b).Trim(), StringComparison.Ordinal)
        End Function
        Public Function GetDisplayValueByKeyValue(keyValue As Object) As Object
            Dim r = GetRowByKeyValue(keyValue)
            If r Is Nothing Then Return Nothing
            Return FieldOf(r, If(DisplayMember = "", ValueMember, DisplayMember))
        End Function
        Public Function GetKeyValueByDisplayText(text As String) As Object
            Dim rows = GetRows()
            If rows Is Nothing Then Return Nothing
            For Each r In rows
                If String.Equals(Convert.ToString(FieldOf(r, If(DisplayMember = "", ValueMember, DisplayMember))), text, StringComparison.CurrentCultureIgnoreCase) Then Return FieldOf(r, If(ValueMember = "", DisplayMember, ValueMember))
            Next
            Return Nothing
        End Function
        Public Overrides Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return NullText
            Dim d = GetDisplayValueByKeyValue(value)
            If d Is Nothing Then
                If GetRows() Is Nothing Then Return Convert.ToString(value)
                Return NullText
            End If
            Return Convert.ToString(d)
        End Function
    End Class

    Partial Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase
        Public ReadOnly Property Columns As New LookUpColumnInfoCollection()
        Public Property PopupWidth As Integer
        Public Property ShowLines As Boolean = True
        Public Property AllowNullInput As DefaultBoolean
        Public Property HeaderClickMode As Integer
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "LookUpEdit"
            End Get
        End Property
        Public Overrides Function CreateEditor() As BaseEdit
            Dim e As New LookUpEdit()
            e.AttachProperties(Me)
            Return e
        End Function
        Public Sub PopulateColumns()
            Columns.Clear()
            Dim t = TryCast(GetRows(), DataView)
            If t Is Nothing Then Return
            For Each c As DataColumn In t.Table.Columns
                Columns.Add(New LookUpColumnInfo(c.ColumnName, c.ColumnName))
            Next
        End Sub
    End Class

    Partial Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItemLookUpEditBase
        Public Overrides Function CreateEditor() As BaseEdit
            Dim e As New GridLookUpEdit()
            e.AttachProperties(Me)
            Return e
        End Function
    End Class
    Partial Public Class RepositoryItemSearchLookUpEdit
        Inherits RepositoryItemGridLookUpEdit
        Public Overrides Function CreateEditor() As BaseEdit
            Dim e As New SearchLookUpEdit()
            e.AttachProperties(Me)
            Return e
        End Function
    End Class

    Partial Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase
        Public Sub New()
            DisplayFormat.FormatType = FormatType.DateTime
            DisplayFormat.FormatString = "d"
            EditFormat.FormatType = FormatType.DateTime
            EditFormat.FormatString = "d"
        End Sub
        Public Property CalendarTimeProperties As New RepositoryItemTimeEdit()
        Public Property VistaDisplayMode As DefaultBoolean
        Public Property VistaEditTime As DefaultBoolean
        Public Property CalendarView As Integer
        Public Property MinValue As DateTime
        Public Property MaxValue As DateTime
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "DateEdit"
            End Get
        End Property
        Public Overrides Function CreateEditor() As BaseEdit
            Dim e As New DateEdit()
            e.AttachProperties(Me)
            Return e
        End Function
    End Class

    Partial Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
        Public Overrides Function DefaultButtonKind() As ButtonPredefines
            Return ButtonPredefines.SpinUp
        End Function
        Public Property TimeEditStyle As Integer
    End Class

    Partial Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property Items As New ComboBoxItemCollection()
        Public Property Sorted As Boolean
        Public Property DropDownRows As Integer = 7
        Public Event SelectedIndexChanged As EventHandler
        Friend Sub OnSelectedIndexChanged(sender As Object)
            RaiseEvent SelectedIndexChanged(sender, EventArgs.Empty)
        End Sub
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ComboBoxEdit"
            End Get
        End Property
        Public Overrides Function CreateEditor() As BaseEdit
            Dim e As New ComboBoxEdit()
            e.AttachProperties(Me)
            Return e
        End Function
    End Class

    Partial Public Class RepositoryItemCheckedComboBoxEdit
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property Items As New CheckedListBoxItemCollection()
        Public Property SeparatorChar As Char = ","c
        Public Property DataSource As Object
        Public Property ValueMember As String = ""
        Public Property DisplayMember As String = ""
        Public Property SelectAllItemVisible As Boolean = True
        Public Property AllowMultiSelect As Boolean
        Public Overrides Function CreateEditor() As BaseEdit
            Dim e As New CheckedComboBoxEdit()
            e.AttachProperties(Me)
            Return e
        End Function
        ' Items from the data source, or the fixed items.
        Public Function AllItems() As List(Of CheckedListBoxItem)
            Dim l As New List(Of CheckedListBoxItem)(Items)
            Dim rows As IList = Nothing
            Dim ds = DataSource
            If TypeOf ds Is DataTable Then rows = DirectCast(ds, DataTable).DefaultView Else rows = TryCast(ds, IList)
            If rows IsNot Nothing Then
                For Each r In rows
                    l.Add(New CheckedListBoxItem(RepositoryItemLookUpEditBase.FieldOf(r, If(ValueMember = "", DisplayMember, ValueMember)), Convert.ToString(RepositoryItemLookUpEditBase.FieldOf(r, If(DisplayMember = "", ValueMember, DisplayMember)))))
                Next
            End If
            Return l
        End Function
        Public Overrides Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return NullText
            Dim keys = Convert.ToString(value).Split(SeparatorChar).Select(Function(s) s.Trim()).ToList()
            Dim items = AllItems()
            Return String.Join(SeparatorChar & " ", keys.Select(Function(k)
                                                                    Dim it = items.FirstOrDefault(Function(i) Convert.ToString(i.Value).Trim() = k)
                                                                    Return If(it Is Nothing, k, it.ToString())
                                                                End Function))
        End Function
    End Class

    Partial Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemComboBox
    End Class

    Partial Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemButtonEdit
        Public Property ScrollBars As ScrollBars
        Public Property WordWrap As Boolean = True
        Public Property AcceptsReturn As Boolean = True
        Public Property AcceptsTab As Boolean
        Public Property LinesCount As Integer
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "MemoEdit"
            End Get
        End Property
        Public Overrides Function CreateEditor() As BaseEdit
            Dim e As New MemoEdit()
            e.AttachProperties(Me)
            Return e
        End Function
    End Class

    Partial Public Class RepositoryItemPictureEdit
        Inherits RepositoryItemButtonEdit
        Public Property SizeMode As PictureSizeMode
        Public Property ShowMenu As Boolean = True
        Public Property ShowCameraMenuItem As CameraMenuItemVisibility
        Public Property PictureAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property ZoomAccelerationFactor As Double = 1
        Public Property PictureStoreMode As Integer
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "PictureEdit"
            End Get
        End Property
        Public Overrides Function CreateEditor() As BaseEdit
            Dim e As New PictureEdit()
            e.AttachProperties(Me)
            Return e
        End Function
    End Class

    Partial Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Public Property Caption As String = ""
        Public Property GlyphAlignment As HorzAlignment
        Public Property CheckStyle As Integer
        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property ValueGrayed As Object
        Public Property AllowGrayed As Boolean
        Public Property NullStyle As Integer
        Public Property RadioGroupIndex As Integer = -1
        Public Property GroupIndex As Integer = -1
        Public Event CheckedChanged As EventHandler
        Friend Sub OnCheckedChanged(sender As Object)
            RaiseEvent CheckedChanged(sender, EventArgs.Empty)
        End Sub
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "CheckEdit"
            End Get
        End Property
        Public Overrides Function CreateEditor() As BaseEdit
            Dim e As New CheckEdit()
            e.AttachProperties(Me)
            Return e
        End Function
        Public Function IsChecked(value As Object) As Boolean
            If value Is Nothing OrElse IsDBNull(value) Then Return False
            If RepositoryItemLookUpEditBase.ValuesEqual(value, ValueChecked) Then Return True
            If RepositoryItemLookUpEditBase.ValuesEqual(value, ValueUnchecked) Then Return False
            Try
                Return CBool(value)
            Catch
                Return False
            End Try
        End Function
        Public Overrides Function GetDisplayText(value As Object) As String
            Return If(IsChecked(value), "Checked", "Unchecked")
        End Function
    End Class

    Partial Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Public Property MinValue As Decimal
        Public Property MaxValue As Decimal
        Public Property Increment As Decimal = 1
        Public Property IsFloatValue As Boolean = True
        Public Overrides Function CreateEditor() As BaseEdit
            Dim e As New SpinEdit()
            e.AttachProperties(Me)
            Return e
        End Function
    End Class

    Partial Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public ReadOnly Property Items As New RadioGroupItemCollection()
        Public Property Columns As Integer
        Public Property ItemsLayout As Integer
        Public Property GlyphAlignment As HorzAlignment
        Public Overrides Function CreateEditor() As BaseEdit
            Dim e As New RadioGroup()
            e.AttachProperties(Me)
            Return e
        End Function
    End Class

    Partial Public Class RepositoryItemHyperLinkEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Partial Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
        Public Property Minimum As Integer
        Public Property Maximum As Integer = 100
        Public Property ShowTitle As Boolean
    End Class

    Partial Public Class PersistentRepository
        Inherits Component
        Public ReadOnly Property Items As New RepositoryItemCollection()
    End Class

    Partial Public Class RepositoryItemCollection
        Inherits Collection(Of RepositoryItem)
        Public Sub AddRange(items As RepositoryItem())
            For Each i In items
                If Not Contains(i) Then Add(i)
            Next
        End Sub
    End Class
End Namespace
