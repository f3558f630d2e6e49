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
        Down = 5
        OK = 6
        Plus = 7
        Minus = 8
        Combo = 11
        SpinUp = 12
        Ellipsis = 16
        Delete = 17
        DropDown = 18
        Search = 19
        Clear = 20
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
        Office2003 = 7
    End Enum
    Public Enum PictureSizeMode
        Clip = 0
        Stretch = 1
        Zoom = 2
        Squeeze = 3
    End Enum
    Public Enum CameraMenuItemVisibility
        Auto = 0
        Always = 1
        Never = 2
    End Enum

    Partial Public Class EditorButtonImageOptions
        Public Property Image As Image
        Public Property Location As Integer
    End Class

    Partial Public Class EditorButton
        Public Sub New()
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        ''' <summary>
        ''' The imageOptions argument keeps the button's default options when it is Nothing. The
        ''' four appearance arguments and toolTipAnchor are ignored in this stub, unlike DevExpress,
        ''' which stores them on the button.
        ''' </summary>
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
        Inherits NotifyingCollection(Of EditorButton)
        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            item.Collection = Me
            MyBase.InsertItem(index, item)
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

    Partial Public Class LookUpColumnInfo
        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName
            Me.Caption = caption
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer)
            Me.FieldName = fieldName
            Me.Caption = caption
            Me.Width = width
        End Sub
        ''' <summary>
        ''' The allowSort argument is ignored in this stub and is not kept anywhere, unlike
        ''' DevExpress, which stores it on the column.
        ''' </summary>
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
    End Class

    Partial Public Class ComboBoxItemCollection
        Inherits NotifyingCollection(Of Object)
        Public Sub AddRange(items As Object())
            For Each o In items
                Add(o)
            Next
        End Sub
    End Class

    Partial Public Class RadioGroupItem
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
        Public Property Value As Object
        Public Property Description As String
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
    End Class
    Partial Public Class RadioGroupItemCollection
        Inherits NotifyingCollection(Of RadioGroupItem)
        Public Sub AddRange(items As RadioGroupItem())
            For Each o In items
                Add(o)
            Next
        End Sub
    End Class

    Partial Public Class CheckedListBoxItem
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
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
        Numeric = 3
        RegEx = 4
        Simple = 6
        Custom = 7
        TimeSpan = 8
    End Enum
    Partial Public Class MaskProperties
        Public Property MaskType As MaskType
        Public Property EditMask As String = ""
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Partial Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        ' Raised when a setting that the editors show changes.
        Public Event PropertiesChanged As EventHandler
        ''' <summary>
        ''' In this stub, PropertiesChanged is raised only by the ReadOnly, NullText and
        ''' TextEditStyle setters and by EndInit. Other settings here, such as Enabled, MaxLength,
        ''' Buttons or the appearances, change silently, while DevExpress reports changes to its
        ''' other settings as well.
        ''' </summary>
        Public Sub NotifyChanged()
            RaiseEvent PropertiesChanged(Me, EventArgs.Empty)
        End Sub
        Public Event EditValueChanged As EventHandler
        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event KeyDown As KeyEventHandler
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
        Public Property Appearance As New AppearanceObject()
        Public Property AppearanceReadOnly As New AppearanceObject()
        Public Property AppearanceFocused As New AppearanceObject()
        Public Property AppearanceDisabled As New AppearanceObject()
        Public Property DisplayFormat As New FormatInfo()
        Public Property EditFormat As New FormatInfo()
        Public Property Mask As New DevExpress.XtraEditors.Mask.MaskProperties()
        Public Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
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
            Return t
        End Function
        ''' <summary>
        ''' BeginInit has an empty body in this stub, so the three notifying setters still raise
        ''' PropertiesChanged at once during initialization, unlike DevExpress, which holds change
        ''' notifications until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            NotifyChanged()
        End Sub
        Friend Sub OnEditValueChanged(sender As Object, e As EventArgs)
            RaiseEvent EditValueChanged(sender, e)
        End Sub
        Friend Sub OnButtonClick(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(sender, e)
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
    End Class

    Partial Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public Property HideSelection As Boolean = True
        Public Property ContextImageOptions As New ContextImageOptions()
        Public Property AllowGlyphSkinning As DefaultBoolean
    End Class

    Partial Public Class ContextImageOptions
        Public Property Image As Image
        Public Property Alignment As ContextImageAlignment
        Public Property AllowGlyphSkinning As DefaultBoolean
        Public Property AllowChangeAnimation As DefaultBoolean
    End Class

    Partial Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        ' The button shown when the designer adds none (designer code adds the default one itself).
        Private _defaultButton As EditorButton
        ''' <summary>
        ''' A new item's Buttons collection is empty in this stub, while a DevExpress button editor
        ''' item starts out holding one default button.
        ''' </summary>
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
        Public Event Closed As EventHandler
        Public Event Popup As EventHandler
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
        Public Overrides Function CreateEditor() As BaseEdit
            Dim e As New LookUpEdit()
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
        Public Property MinValue As DateTime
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
    End Class

    Partial Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property Items As New ComboBoxItemCollection()
        Public Event SelectedIndexChanged As EventHandler
        Friend Sub OnSelectedIndexChanged(sender As Object)
            RaiseEvent SelectedIndexChanged(sender, EventArgs.Empty)
        End Sub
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

    Partial Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemButtonEdit
        Public Property ScrollBars As ScrollBars
        Public Property AcceptsReturn As Boolean = True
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
        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property GroupIndex As Integer = -1
        Public Event CheckedChanged As EventHandler
        Friend Sub OnCheckedChanged(sender As Object)
            RaiseEvent CheckedChanged(sender, EventArgs.Empty)
        End Sub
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

    Partial Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public ReadOnly Property Items As New RadioGroupItemCollection()
        Public Property Columns As Integer
        Public Overrides Function CreateEditor() As BaseEdit
            Dim e As New RadioGroup()
            e.AttachProperties(Me)
            Return e
        End Function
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
