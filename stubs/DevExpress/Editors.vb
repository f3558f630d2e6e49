' Stand-in for the DevExpress WinForms controls (DevExpress.XtraEditors): editors built on plain
' WinForms controls (TextBox, buttons, drop-down lists, CheckBox, DateTime calendar, PictureBox).
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Enum ContextImageAlignment
        Near = 0
        Far = 1
    End Enum
    Public Enum ImageAlignToText
        None = 0
        TopCenter = 8
        TopRight = 9
        BottomCenter = 11
    End Enum
    Public Enum LabelAutoSizeMode
        [Default] = 0
        None = 1
        Horizontal = 2
        Vertical = 3
    End Enum
    Public Enum LabelLineOrientation
        [Default] = 0
        Horizontal = 1
        Vertical = 2
    End Enum
    Public Enum Alignment
        [Default] = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum
    Public Enum SplitFixedPanel
        None = 0
        Panel1 = 1
        Panel2 = 2
    End Enum

    ' ---------- base editor ----------
    Partial Public Class BaseEdit
        Inherits Control
        Implements ISupportInitialize
        Private _props As RepositoryItem
        Private _editValue As Object
        Private _settingValue As Boolean
        Public Event EditValueChanged As EventHandler

        Public Sub New()
            AttachProperties(CreateRepositoryItem())
            Size = New Size(100, 20)
        End Sub
        Protected Overridable Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItem()
        End Function
        ' Uses the given settings (grid in-place editors share one RepositoryItem).
        Public Sub AttachProperties(p As RepositoryItem)
            If _props IsNot Nothing Then RemoveHandler _props.PropertiesChanged, AddressOf PropsChanged
            _props = p
            p.OwnerEdit = Me
            AddHandler _props.PropertiesChanged, AddressOf PropsChanged
            OnPropertiesChanged()
        End Sub
        Private Sub PropsChanged(sender As Object, e As EventArgs)
            OnPropertiesChanged()
        End Sub
        Protected Overridable Sub OnPropertiesChanged()
        End Sub
        <Browsable(False)>
        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return _props
            End Get
        End Property
        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                SetEditValue(value, True)
            End Set
        End Property
        ' Sets the value, raises EditValueChanged; redraw=False when the user's typing set it.
        Protected Function SetEditValue(value As Object, redraw As Boolean) As Boolean
            If _settingValue Then Return False
            If Object.Equals(value, _editValue) AndAlso (value Is Nothing OrElse value.GetType() Is If(_editValue, New Object).GetType()) Then
                If redraw Then UpdateDisplay()
                Return True
            End If
            _editValue = value
            _settingValue = True
            Try
                If redraw Then UpdateDisplay()
            Finally
                _settingValue = False
            End Try
            IsModified = True
            OnEditValueChanged()
            Return True
        End Function
        Protected Overridable Sub OnEditValueChanged()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            _props.OnEditValueChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overridable Sub UpdateDisplay()
            Invalidate()
        End Sub
        Public Property IsModified As Boolean
        Public Property MenuManager As Object
        ''' <summary>
        ''' StyleController and MenuManager are only stored here. DevExpress applies a style
        ''' controller's appearance and border settings to the editor, and this class takes nothing
        ''' from it.
        ''' </summary>
        Public Property StyleController As Object
        Public Property EnterMoveNextControl As Boolean
        Public Property SuperTip As SuperToolTip
        ''' <summary>
        ''' SuperTip and ToolTipController are only stored, and no tooltip is shown for the editor.
        ''' In DevExpress these show hints when the pointer rests on the control.
        ''' </summary>
        Public Property ToolTipController As ToolTipController
        Public ReadOnly Property LookAndFeel As DevExpress.LookAndFeel.UserLookAndFeel
            Get
                Return _props.LookAndFeel
            End Get
        End Property
        Public Overridable Property [ReadOnly] As Boolean
            Get
                Return _props.ReadOnly
            End Get
            Set(value As Boolean)
                _props.ReadOnly = value
            End Set
        End Property
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            _props.OnKeyDown(Me, e)
            If Not e.Handled AndAlso EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter AndAlso Parent IsNot Nothing Then
                Parent.SelectNextControl(Me, True, True, True, True)
                e.Handled = True
            End If
        End Sub
        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            _props.OnClick(Me, e)
        End Sub
        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            _props.OnDoubleClick(Me, e)
        End Sub
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            OnPropertiesChanged()
            UpdateDisplay()
        End Sub
        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            OnPropertiesChanged()
            UpdateDisplay()
        End Sub
        Public Sub SendKey(e As KeyEventArgs)
            OnKeyDown(e)
        End Sub
        ' Hooks a child control's input to this editor's events.
        Protected Sub Forward(c As Control)
            AddHandler c.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler c.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler c.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler c.Click, Sub(s, e) OnClick(e)
            AddHandler c.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler c.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler c.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler c.Enter, Sub(s, e) OnEnter(e)
            AddHandler c.Leave, Sub(s, e) OnLeave(e)
        End Sub
    End Class

    ' ---------- text editors ----------
    Partial Public Class TextEdit
        Inherits BaseEdit
        Protected ReadOnly Box As New TextBox()
        Private _syncing As Boolean
        Public Sub New()
            Box.Dock = DockStyle.Fill
            Box.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            Controls.Add(Box)
            Forward(Box)
            AddHandler Box.TextChanged, AddressOf BoxTextChanged
            AddHandler Box.Leave, Sub(s, e) CommitText()
            OnPropertiesChanged()
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTextEdit()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property
        Protected Overrides Sub OnPropertiesChanged()
            If Box Is Nothing Then Return
            Dim p = MyBase.Properties
            Box.ReadOnly = p.ReadOnly OrElse p.TextEditStyle = TextEditStyles.DisableTextEditor
            Box.Visible = p.TextEditStyle <> TextEditStyles.HideTextEditor
            If p.MaxLength > 0 Then Box.MaxLength = p.MaxLength
            p.Appearance.ApplyTo(Box)
            Select Case p.Appearance.TextOptions.HAlignment
                Case HorzAlignment.Center : Box.TextAlign = HorizontalAlignment.Center
                Case HorzAlignment.Far : Box.TextAlign = HorizontalAlignment.Right
                Case Else : Box.TextAlign = HorizontalAlignment.Left
            End Select
        End Sub
        Protected Overridable ReadOnly Property UsesTextAsValue As Boolean
            Get
                Return True
            End Get
        End Property
        Private Sub BoxTextChanged(sender As Object, e As EventArgs)
            If _syncing Then Return
            If UsesTextAsValue Then SetEditValue(ParseText(Box.Text), False)
            OnTextChanged(EventArgs.Empty)
        End Sub
        ' The value that a typed text stands for.
        Protected Overridable Function ParseText(t As String) As Object
            Dim p = MyBase.Properties
            If p.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric Then
                If t.Trim() = "" Then Return Nothing
                Dim d As Decimal
                If Decimal.TryParse(t, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, d) Then Return d
            End If
            Return t
        End Function
        Protected Overridable Sub CommitText()
        End Sub
        ' A grid cell's editor: the text typed so far becomes the value before the grid reads it.
        Friend Sub PostText()
            CommitText()
        End Sub
        ' A grid cell's editor opened by a key: that key's character replaces the text.
        Friend Sub TypeChar(c As Char)
            If Not Box.Visible OrElse Box.ReadOnly Then Return
            Box.Focus()
            Box.SelectAll()
            Box.SelectedText = c
        End Sub
        Protected Overridable Function DisplayText() As String
            Dim v = EditValue
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If TypeOf v Is String Then Return DirectCast(v, String)
            Return MyBase.Properties.GetDisplayText(v)
        End Function
        Protected Overrides Sub UpdateDisplay()
            SetBoxText(DisplayText())
        End Sub
        Protected Sub SetBoxText(t As String)
            If Box.Text = t Then Return
            _syncing = True
            Try
                Box.Text = t
            Finally
                _syncing = False
            End Try
            OnTextChanged(EventArgs.Empty)
        End Sub
        Public Overrides Property Text As String
            Get
                If Box Is Nothing Then Return MyBase.Text
                Return Box.Text
            End Get
            Set(value As String)
                If Box Is Nothing Then
                    MyBase.Text = value
                    Return
                End If
                If UsesTextAsValue Then
                    EditValue = ParseText(If(value, ""))
                    SetBoxText(If(value, ""))
                Else
                    SetTextValue(If(value, ""))
                End If
            End Set
        End Property
        Protected Overridable Sub SetTextValue(t As String)
            SetBoxText(t)
        End Sub
        Public Sub Copy()
            Box.Copy()
        End Sub
        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                MyBase.BackColor = value
                If Box IsNot Nothing Then Box.BackColor = value
            End Set
        End Property
        Public Overrides Property ForeColor As Color
            Get
                Return MyBase.ForeColor
            End Get
            Set(value As Color)
                MyBase.ForeColor = value
                If Box IsNot Nothing Then Box.ForeColor = value
            End Set
        End Property
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            If Box.Visible Then Box.Focus()
        End Sub
        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            Box.Enabled = Enabled
        End Sub
    End Class

    Partial Public Class MemoEdit
        Inherits TextEdit
        Public Sub New()
            Box.Multiline = True
            Box.AcceptsReturn = True
            Box.ScrollBars = ScrollBars.Vertical
            Size = New Size(100, 96)
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemMemoEdit()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property
        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            Dim p = TryCast(MyBase.Properties, RepositoryItemMemoEdit)
            If Box IsNot Nothing AndAlso p IsNot Nothing AndAlso p.ScrollBars <> ScrollBars.None Then Box.ScrollBars = p.ScrollBars
        End Sub
    End Class

    Partial Public Class ButtonEdit
        Inherits TextEdit
        Public Event ButtonClick As ButtonPressedEventHandler
        ' One font for every editor button: fonts dropped by the hundred are freed by the finalizer while the
        ' screen makes others, which libgdiplus can't take (a double free ends mono now and then).
        Friend Shared ReadOnly ButtonFont As New Font(FontFamily.GenericSansSerif, 7.0F)
        Private ReadOnly _buttonPanel As New FlowLayoutPanel() With {.Dock = DockStyle.Right, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .WrapContents = False, .Margin = Padding.Empty, .Padding = Padding.Empty}
        Private _hooked As EditorButtonCollection
        Public Sub New()
            Controls.Add(_buttonPanel)
            _buttonPanel.BringToFront()
            Box.BringToFront()
            RebuildButtons()
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemButtonEdit()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property
        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            If _buttonPanel Is Nothing Then Return
            Dim b = MyBase.Properties.Buttons
            If _hooked IsNot b Then
                If _hooked IsNot Nothing Then RemoveHandler _hooked.CollectionChanged, AddressOf ButtonsChanged
                _hooked = b
                AddHandler b.CollectionChanged, AddressOf ButtonsChanged
            End If
            RebuildButtons()
        End Sub
        Private Sub ButtonsChanged(sender As Object, e As EventArgs)
            RebuildButtons()
        End Sub
        Private Sub RebuildButtons()
            If _buttonPanel Is Nothing Then Return
            _buttonPanel.Controls.Clear()
            Dim rb = TryCast(MyBase.Properties, RepositoryItemButtonEdit)
            For Each eb In If(rb Is Nothing, MyBase.Properties.Buttons, rb.ShownButtons())
                If Not eb.Visible Then Continue For
                Dim btn As New Button() With {.Text = eb.DisplayCaption(), .Image = eb.Image, .Enabled = eb.Enabled, .Margin = Padding.Empty, .Padding = Padding.Empty, .Tag = eb, .TabStop = False, .FlatStyle = FlatStyle.Flat, .Font = ButtonFont}
                btn.Size = New Size(If(eb.Width > 0, eb.Width, If(String.IsNullOrEmpty(eb.Caption), 20, TextRenderer.MeasureText(eb.Caption, Font).Width + 10)), 20)
                Dim cur = eb
                AddHandler btn.Click, Sub(s, e) PerformClick(cur)
                _buttonPanel.Controls.Add(btn)
            Next
        End Sub
        ' Raises ButtonClick for the given button, as a click on it does.
        Public Sub PerformClick(button As EditorButton)
            If button Is Nothing OrElse Not button.Enabled Then Return
            Dim a As New ButtonPressedEventArgs(button)
            OnClickButton(a)
        End Sub
        Protected Overridable Sub OnClickButton(a As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(Me, a)
            MyBase.Properties.OnButtonClick(Me, a)
        End Sub
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Return
            For Each eb In MyBase.Properties.Buttons
                If eb.Shortcut IsNot Nothing AndAlso eb.Shortcut.IsExist AndAlso eb.Shortcut.Key = e.KeyData AndAlso eb.Visible Then
                    PerformClick(eb)
                    e.Handled = True
                    Return
                End If
            Next
        End Sub
    End Class

    ' ---------- popup editors ----------
    Partial Public Class PopupBaseEdit
        Inherits ButtonEdit
        Private _drop As PopupDropDown
        Public Event Popup As EventHandler
        Public Event Closed As EventHandler
        Public Sub New()
            AddHandler Box.MouseDown, Sub(s, e)
                                          If Box.ReadOnly AndAlso Not MyBase.Properties.ReadOnly AndAlso e.Button = MouseButtons.Left Then ShowPopup()
                                      End Sub
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPopupBase()
        End Function
        Protected Overrides Sub OnClickButton(a As ButtonPressedEventArgs)
            MyBase.OnClickButton(a)
            If a.Button.Kind = ButtonPredefines.Combo OrElse a.Button.Kind = ButtonPredefines.DropDown Then
                If IsPopupOpen Then ClosePopup() Else ShowPopup()
            End If
        End Sub
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyData = (Keys.Alt Or Keys.Down) OrElse e.KeyCode = Keys.F4 Then
                ShowPopup()
                e.Handled = True
                Return
            End If
            MyBase.OnKeyDown(e)
        End Sub
        Public ReadOnly Property IsPopupOpen As Boolean
            Get
                Return _drop IsNot Nothing AndAlso _drop.Visible
            End Get
        End Property
        ' The control shown under the editor when it drops down.
        Protected Overridable Function CreatePopupControl() As Control
            Return Nothing
        End Function
        Public Overridable Sub ShowPopup()
            If MyBase.Properties.ReadOnly OrElse Not Enabled Then Return
            Dim c = CreatePopupControl()
            If c Is Nothing Then Return
            ClosePopup()
            _drop = New PopupDropDown() With {.AutoClose = True, .Padding = Padding.Empty}
            ' The control takes the drop-down's font before it is measured: a calendar grows with its font.
            c.Font = _drop.Font
            Dim host As New ToolStripControlHost(c) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False, .Size = c.Size}
            _drop.Items.Add(host)
            AddHandler _drop.Closed, Sub(s, e)
                                         ' After a pick or Escape the keyboard comes back to the editor (not after a click elsewhere).
                                         If Not IsDisposed AndAlso Not Disposing AndAlso e.CloseReason <> ToolStripDropDownCloseReason.AppClicked AndAlso e.CloseReason <> ToolStripDropDownCloseReason.AppFocusChange Then Focus()
                                         RaiseEvent Closed(Me, EventArgs.Empty)
                                         TryCast(MyBase.Properties, RepositoryItemPopupBase)?.OnClosed(Me)
                                     End Sub
            RaiseEvent Popup(Me, EventArgs.Empty)
            TryCast(MyBase.Properties, RepositoryItemPopupBase)?.OnPopup(Me)
            _drop.Show(Me, New Point(0, Height))
            c.Focus()
        End Sub
        Public Overridable Sub ClosePopup()
            If _drop IsNot Nothing Then
                Dim d = _drop
                _drop = Nothing
                d.Close()
                d.Dispose()
            End If
        End Sub
        ' Mono keeps a shown drop-down as the keyboard's target until an item click lets it go: let it go when it closes.
        Private Class PopupDropDown
            Inherits ToolStripDropDown
            Protected Overrides Sub OnClosed(e As ToolStripDropDownClosedEventArgs)
                OnItemClicked(New ToolStripItemClickedEventArgs(Nothing))
                MyBase.OnClosed(e)
            End Sub
        End Class
    End Class

    Partial Public Class LookUpEditBase
        Inherits PopupBaseEdit
        Private _hookedDs As RepositoryItemLookUpEditBase
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemLookUpEdit()
        End Function
        Protected Overrides ReadOnly Property UsesTextAsValue As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            Dim p = TryCast(MyBase.Properties, RepositoryItemLookUpEditBase)
            If p IsNot Nothing AndAlso p IsNot _hookedDs Then
                If _hookedDs IsNot Nothing Then RemoveHandler _hookedDs.DataSourceChanged, AddressOf DsChanged
                _hookedDs = p
                AddHandler p.DataSourceChanged, AddressOf DsChanged
            End If
        End Sub
        Private Sub DsChanged(sender As Object, e As EventArgs)
            UpdateDisplay()
        End Sub
        Protected Overrides Function DisplayText() As String
            Dim p = DirectCast(MyBase.Properties, RepositoryItemLookUpEditBase)
            Dim v = EditValue
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            Dim d = p.GetDisplayValueByKeyValue(v)
            If d Is Nothing Then Return If(p.GetRows() Is Nothing, Convert.ToString(v), "")
            Return Convert.ToString(d)
        End Function
        Protected Overrides Sub SetTextValue(t As String)
            Dim p = DirectCast(MyBase.Properties, RepositoryItemLookUpEditBase)
            If t = "" Then
                EditValue = Nothing
            Else
                Dim k = p.GetKeyValueByDisplayText(t)
                If k IsNot Nothing Then EditValue = k
            End If
            UpdateDisplay()
        End Sub
        Protected Overrides Sub CommitText()
            Dim p = DirectCast(MyBase.Properties, RepositoryItemLookUpEditBase)
            If Box.ReadOnly Then Return
            If Box.Text <> DisplayText() Then SetTextValue(Box.Text)
        End Sub
        Protected Overrides Function CreatePopupControl() As Control
            Dim p = DirectCast(MyBase.Properties, RepositoryItemLookUpEditBase)
            Dim rows = p.GetRows()
            If rows Is Nothing Then Return Nothing
            Dim cols As New List(Of String)
            Dim lp = TryCast(p, RepositoryItemLookUpEdit)
            If lp IsNot Nothing Then cols.AddRange(lp.Columns.Where(Function(c) c.Visible).Select(Function(c) c.FieldName))
            If cols.Count = 0 Then cols.Add(If(p.DisplayMember = "", p.ValueMember, p.DisplayMember))
            Dim lv As New ListView() With {.View = View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False, .HeaderStyle = If(p.ShowHeader, ColumnHeaderStyle.Nonclickable, ColumnHeaderStyle.None)}
            For Each c In cols
                Dim info = If(lp Is Nothing, Nothing, lp.Columns(c))
                lv.Columns.Add(If(info Is Nothing OrElse info.Caption = "", c, info.Caption), 120)
            Next
            Dim current = p.GetRowByKeyValue(EditValue)
            For Each r In rows
                Dim it As New ListViewItem(Convert.ToString(RepositoryItemLookUpEditBase.FieldOf(r, cols(0)))) With {.Tag = r}
                For i = 1 To cols.Count - 1
                    it.SubItems.Add(Convert.ToString(RepositoryItemLookUpEditBase.FieldOf(r, cols(i))))
                Next
                lv.Items.Add(it)
                If r Is current Then it.Selected = True
            Next
            lv.Size = New Size(Math.Max(Width, 120 * cols.Count + 4), Math.Min(300, 24 + 18 * Math.Max(1, rows.Count)))
            Dim pick = Sub()
                           If lv.SelectedItems.Count = 0 Then Return
                           Dim r = lv.SelectedItems(0).Tag
                           ClosePopup()
                           EditValue = RepositoryItemLookUpEditBase.FieldOf(r, If(p.ValueMember = "", p.DisplayMember, p.ValueMember))
                       End Sub
            AddHandler lv.MouseClick, Sub(s, e) pick()
            AddHandler lv.KeyDown, Sub(s, e)
                                       If e.KeyCode = Keys.Enter Then pick()
                                   End Sub
            Return lv
        End Function
    End Class

    Partial Public Class LookUpEdit
        Inherits LookUpEditBase
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property
    End Class

    Partial Public Class ComboBoxEdit
        Inherits PopupBaseEdit
        Public Event SelectedIndexChanged As EventHandler
        Private _lastIndex As Integer = -1
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemComboBox()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property
        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            Dim i = SelectedIndex
            If i <> _lastIndex Then
                _lastIndex = i
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
                Properties.OnSelectedIndexChanged(Me)
            End If
        End Sub
        Public Property SelectedIndex As Integer
            Get
                Dim v = EditValue
                If v Is Nothing Then Return -1
                For i = 0 To Properties.Items.Count - 1
                    If Object.Equals(Properties.Items(i), v) OrElse Convert.ToString(Properties.Items(i)) = Convert.ToString(v) Then Return i
                Next
                Return -1
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= Properties.Items.Count Then EditValue = Nothing Else EditValue = Properties.Items(value)
            End Set
        End Property
        Public Property SelectedItem As Object
            Get
                Dim i = SelectedIndex
                Return If(i < 0, EditValue, Properties.Items(i))
            End Get
            Set(value As Object)
                EditValue = value
            End Set
        End Property
        Protected Overrides Function CreatePopupControl() As Control
            Dim lb As New ListBox() With {.IntegralHeight = False}
            For Each o In Properties.Items
                lb.Items.Add(o)
            Next
            lb.SelectedIndex = SelectedIndex
            lb.Size = New Size(Math.Max(Width, 80), Math.Min(260, 18 * Math.Max(1, Properties.Items.Count) + 6))
            Dim pick = Sub()
                           If lb.SelectedIndex < 0 Then Return
                           Dim o = lb.SelectedItem
                           ClosePopup()
                           EditValue = o
                       End Sub
            AddHandler lb.MouseClick, Sub(s, e) pick()
            AddHandler lb.KeyDown, Sub(s, e)
                                       If e.KeyCode = Keys.Enter Then pick()
                                   End Sub
            Return lb
        End Function
    End Class

    Partial Public Class CheckedComboBoxEdit
        Inherits PopupBaseEdit
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemCheckedComboBoxEdit()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemCheckedComboBoxEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCheckedComboBoxEdit)
            End Get
        End Property
        Protected Overrides ReadOnly Property UsesTextAsValue As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides Function DisplayText() As String
            Return Properties.GetDisplayText(EditValue)
        End Function
        Public Sub SetEditValue(value As Object)
            EditValue = value
        End Sub
        Protected Overrides Function CreatePopupControl() As Control
            Dim items = Properties.AllItems()
            Dim sel = Convert.ToString(EditValue).Split(Properties.SeparatorChar).Select(Function(s) s.Trim()).ToList()
            Dim lb As New CheckedListBox() With {.CheckOnClick = True, .IntegralHeight = False}
            For Each it In items
                lb.Items.Add(it, sel.Contains(Convert.ToString(it.Value).Trim()))
            Next
            lb.Size = New Size(Math.Max(Width, 120), Math.Min(260, 18 * Math.Max(1, items.Count) + 6))
            AddHandler lb.ItemCheck, Sub(s, e)
                                         Dim vals As New List(Of String)
                                         For i = 0 To lb.Items.Count - 1
                                             Dim isOn = If(i = e.Index, e.NewValue = CheckState.Checked, lb.GetItemChecked(i))
                                             If isOn Then vals.Add(Convert.ToString(DirectCast(lb.Items(i), CheckedListBoxItem).Value))
                                         Next
                                         EditValue = If(vals.Count = 0, Nothing, String.Join(Properties.SeparatorChar & " ", vals))
                                     End Sub
            Return lb
        End Function
    End Class

    Partial Public Class DateEdit
        Inherits PopupBaseEdit
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemDateEdit()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property
        Protected Overrides ReadOnly Property UsesTextAsValue As Boolean
            Get
                Return False
            End Get
        End Property
        Public Property DateTime As DateTime
            Get
                Dim v = EditValue
                If v Is Nothing OrElse IsDBNull(v) Then Return DateTime.MinValue
                If TypeOf v Is DateTime Then Return DirectCast(v, DateTime)
                Dim d As DateTime
                If DateTime.TryParse(Convert.ToString(v), d) Then Return d
                Return DateTime.MinValue
            End Get
            Set(value As DateTime)
                EditValue = value
            End Set
        End Property
        Protected Overrides Function DisplayText() As String
            Dim v = EditValue
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If TypeOf v Is DateTime Then
                Dim f = Properties.DisplayFormat.FormatString
                If Properties.Mask.UseMaskAsDisplayFormat AndAlso Properties.Mask.EditMask <> "" Then f = Properties.Mask.EditMask
                Return DirectCast(v, DateTime).ToString(If(String.IsNullOrEmpty(f), "d", f))
            End If
            Return Convert.ToString(v)
        End Function
        Protected Overrides Sub CommitText()
            If Box.ReadOnly Then Return
            If Box.Text = DisplayText() Then Return
            If Box.Text.Trim() = "" Then
                EditValue = Nothing
                Return
            End If
            Dim d As DateTime
            If DateTime.TryParse(Box.Text, d) Then EditValue = d Else UpdateDisplay()
        End Sub
        Protected Overrides Sub SetTextValue(t As String)
            Dim d As DateTime
            If t.Trim() = "" Then
                EditValue = Nothing
            ElseIf DateTime.TryParse(t, d) Then
                EditValue = d
            End If
        End Sub
        Protected Overrides Function CreatePopupControl() As Control
            Dim cal As New MonthCalendar() With {.MaxSelectionCount = 1}
            Dim v = DateTime
            If v <> DateTime.MinValue Then cal.SetDate(v)
            AddHandler cal.DateSelected, Sub(s, e)
                                             ClosePopup()
                                             Dim old = Me.DateTime
                                             EditValue = e.Start.Date + If(old = DateTime.MinValue, TimeSpan.Zero, old.TimeOfDay)
                                         End Sub
            Return cal
        End Function
    End Class

    Partial Public Class CheckEdit
        Inherits BaseEdit
        Private ReadOnly _box As New CheckBox() With {.Dock = DockStyle.Fill, .AutoSize = False}
        Private _syncing As Boolean
        Public Event CheckedChanged As EventHandler
        Public Sub New()
            Controls.Add(_box)
            Forward(_box)
            AddHandler _box.CheckedChanged, Sub(s, e)
                                                If _syncing Then Return
                                                EditValue = If(_box.Checked, Properties.ValueChecked, Properties.ValueUnchecked)
                                            End Sub
            EditValue = Properties.ValueUnchecked
            OnPropertiesChanged()
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemCheckEdit()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property
        Protected Overrides Sub OnPropertiesChanged()
            If _box Is Nothing Then Return
            _box.Text = Properties.Caption
            _box.AutoCheck = Not Properties.ReadOnly
            Properties.Appearance.ApplyTo(_box)
        End Sub
        Public Overrides Sub EndInit()
            MyBase.EndInit()
            _box.Text = Properties.Caption
        End Sub
        Protected Overrides Sub UpdateDisplay()
            _syncing = True
            Try
                _box.Checked = Properties.IsChecked(EditValue)
            Finally
                _syncing = False
            End Try
        End Sub
        Protected Overrides Sub OnEditValueChanged()
            UpdateDisplay()
            MyBase.OnEditValueChanged()
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            Properties.OnCheckedChanged(Me)
        End Sub
        Public Property Checked As Boolean
            Get
                Return Properties.IsChecked(EditValue)
            End Get
            Set(value As Boolean)
                EditValue = If(value, Properties.ValueChecked, Properties.ValueUnchecked)
            End Set
        End Property
        ''' <summary>
        ''' This has only two states: Indeterminate is never returned, and setting Indeterminate
        ''' stores the unchecked value. DevExpress CheckEdit can return Indeterminate for a grayed
        ''' value when AllowGrayed is on.
        ''' </summary>
        Public Property CheckState As CheckState
            Get
                Return If(Checked, CheckState.Checked, CheckState.Unchecked)
            End Get
            Set(value As CheckState)
                Checked = value = CheckState.Checked
            End Set
        End Property
        Public Overrides Property Text As String
            Get
                Return Properties.Caption
            End Get
            Set(value As String)
                Properties.Caption = value
                If _box IsNot Nothing Then _box.Text = value
            End Set
        End Property
    End Class

    Partial Public Class RadioGroup
        Inherits BaseEdit
        Private ReadOnly _panel As New FlowLayoutPanel() With {.Dock = DockStyle.Fill, .AutoScroll = True}
        Private _hooked As RadioGroupItemCollection
        Private _syncing As Boolean
        Public Event SelectedIndexChanged As EventHandler
        Public Sub New()
            Controls.Add(_panel)
            OnPropertiesChanged()
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemRadioGroup()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemRadioGroup)
            End Get
        End Property
        Protected Overrides Sub OnPropertiesChanged()
            If _panel Is Nothing Then Return
            If _hooked IsNot Properties.Items Then
                _hooked = Properties.Items
                AddHandler _hooked.CollectionChanged, Sub(s, e) Rebuild()
            End If
            Rebuild()
        End Sub
        Private Sub Rebuild()
            _panel.Controls.Clear()
            For Each it In Properties.Items
                Dim rb As New RadioButton() With {.Text = it.Description, .Tag = it, .AutoSize = True, .Enabled = it.Enabled}
                Dim cur = it
                AddHandler rb.CheckedChanged, Sub(s, e)
                                                  If _syncing OrElse Not rb.Checked Then Return
                                                  EditValue = cur.Value
                                              End Sub
                _panel.Controls.Add(rb)
            Next
            UpdateDisplay()
        End Sub
        Protected Overrides Sub UpdateDisplay()
            If _panel Is Nothing Then Return
            _syncing = True
            Try
                For Each rb As RadioButton In _panel.Controls
                    rb.Checked = RepositoryItemLookUpEditBase.ValuesEqual(DirectCast(rb.Tag, RadioGroupItem).Value, EditValue)
                Next
            Finally
                _syncing = False
            End Try
        End Sub
        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub
        Public Property SelectedIndex As Integer
            Get
                For i = 0 To Properties.Items.Count - 1
                    If RepositoryItemLookUpEditBase.ValuesEqual(Properties.Items(i).Value, EditValue) Then Return i
                Next
                Return -1
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= Properties.Items.Count Then EditValue = Nothing Else EditValue = Properties.Items(value).Value
            End Set
        End Property
    End Class

    Partial Public Class PictureEdit
        Inherits BaseEdit
        Private ReadOnly _pic As New PictureBox() With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}
        Public Sub New()
            Controls.Add(_pic)
            Forward(_pic)
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPictureEdit()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemPictureEdit)
            End Get
        End Property
        Protected Overrides Sub OnPropertiesChanged()
            If _pic Is Nothing Then Return
            Select Case Properties.SizeMode
                Case PictureSizeMode.Clip : _pic.SizeMode = PictureBoxSizeMode.Normal
                Case PictureSizeMode.Stretch : _pic.SizeMode = PictureBoxSizeMode.StretchImage
                Case Else : _pic.SizeMode = PictureBoxSizeMode.Zoom
            End Select
        End Sub
        Protected Overrides Sub UpdateDisplay()
            Dim v = EditValue
            If TypeOf v Is Image Then
                _pic.Image = DirectCast(v, Image)
            ElseIf TypeOf v Is Byte() Then
                Try
                    _pic.Image = Image.FromStream(New IO.MemoryStream(DirectCast(v, Byte())))
                Catch
                    _pic.Image = Nothing
                End Try
            Else
                _pic.Image = Nothing
            End If
        End Sub
        Public Property Image As Image
            Get
                Return _pic.Image
            End Get
            Set(value As Image)
                EditValue = value
            End Set
        End Property
    End Class

    ' ---------- plain controls ----------
    Partial Public Class LabelControl
        Inherits Label
        Public Sub New()
            AutoSize = True
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject()
        Private _autoSizeMode As LabelAutoSizeMode
        ''' <summary>
        ''' Vertical turns AutoSize off, so the label neither wraps nor grows in height. In
        ''' DevExpress, Vertical keeps the width and grows the height to fit the wrapped text.
        ''' </summary>
        Public Shadows Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _autoSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                _autoSizeMode = value
                AutoSize = value <> LabelAutoSizeMode.None AndAlso value <> LabelAutoSizeMode.Vertical
            End Set
        End Property
        Public Property LineOrientation As LabelLineOrientation
        ''' <summary>
        ''' ImageAlignToText is only stored and OnPaint never reads it, so the image goes where the
        ''' base Label's ImageAlign puts it. DevExpress places the image relative to the text by
        ''' this setting.
        ''' </summary>
        Public Property ImageAlignToText As ImageAlignToText
        Public Property ImageOptions As New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Public Property StyleController As Object
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If ImageOptions.Image IsNot Nothing AndAlso Image Is Nothing Then Image = ImageOptions.Image
            Dim want = ContentAlignment.MiddleLeft
            Select Case Appearance.TextOptions.HAlignment
                Case HorzAlignment.Center : want = ContentAlignment.MiddleCenter
                Case HorzAlignment.Far : want = ContentAlignment.MiddleRight
            End Select
            If TextAlign <> want Then TextAlign = want
            MyBase.OnPaint(e)
        End Sub
    End Class

    Partial Public Class SimpleButtonImageOptions
        Inherits DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions
        ''' <summary>
        ''' Location and ImageToTextAlignment are only stored. OnCreateControl always puts the image
        ''' before the text, whereas DevExpress places it by these settings.
        ''' </summary>
        Public Property Location As ImageLocation
        Public Property ImageToTextAlignment As ImageAlignToText
    End Class
    Public Enum ImageLocation
        [Default] = 0
        TopCenter = 1
        TopRight = 3
        MiddleCenter = 4
        MiddleLeft = 5
        MiddleRight = 6
        BottomCenter = 7
    End Enum

    Partial Public Class SimpleButton
        Inherits Button
        Public Sub New()
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
        End Sub
        Public Shadows ReadOnly Property Appearance As New AppearanceObject()
        Public Property ImageOptions As New SimpleButtonImageOptions()
        Public Property PaintStyle As Integer
        Public Property ButtonStyle As BorderStyles
        Public Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Public Property SuperTip As SuperToolTip
        ''' <summary>
        ''' ToolTip is only stored and never shown, unlike DevExpress, where it appears as a hint
        ''' over the button.
        ''' </summary>
        Public Property ToolTip As String
        Public Property StyleController As Object
        Public Shadows Property Image As Image
            Get
                Return ImageOptions.Image
            End Get
            Set(value As Image)
                ImageOptions.Image = value
                MyBase.Image = value
            End Set
        End Property
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If ImageOptions.Image IsNot Nothing AndAlso MyBase.Image Is Nothing Then
                MyBase.Image = ImageOptions.Image
                MyBase.TextImageRelation = TextImageRelation.ImageBeforeText
            End If
        End Sub
    End Class

    Partial Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Sub New()
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Private _border As BorderStyles
        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _border
            End Get
            Set(value As BorderStyles)
                _border = value
                ' Every value other than NoBorder becomes a single line. DevExpress draws the
                ' other BorderStyles values, such as Simple, Flat and Style3D, each in its own
                ' way.
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property
        Public Property AllowTouchScroll As Boolean
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize
        Public Event CustomButtonClick As DevExpress.XtraBars.Docking2010.BaseButtonEventHandler
        Private ReadOnly _header As New FlowLayoutPanel() With {.Dock = DockStyle.Top, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .FlowDirection = FlowDirection.RightToLeft, .Visible = False}
        Public Sub New()
            Controls.Add(_header)
            AddHandler CustomHeaderButtons.CollectionChanged, Sub(s, e) RebuildHeader()
            AddHandler AppearanceCaption.Changed, Sub(s, e)
                                                      If AppearanceCaption.Options.UseFont Then Font = AppearanceCaption.Font
                                                  End Sub
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property AppearanceCaption As New AppearanceObject()
        ''' <summary>
        ''' CaptionImageOptions, CaptionLocation, CustomHeaderButtonsLocation and GroupStyle are
        ''' only stored. The caption is drawn by GroupBox at its usual top-left place, while
        ''' DevExpress uses these to draw the caption image and to move the caption and header
        ''' buttons.
        ''' </summary>
        Public Property CaptionImageOptions As New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Public Property CaptionLocation As Locations
        Public Property CustomHeaderButtonsLocation As GroupElementLocation
        Public ReadOnly Property CustomHeaderButtons As New DevExpress.XtraEditors.ButtonPanel.BaseButtonCollection()
        Public Property GroupStyle As GroupStyle
        Public Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Public Property AutoScroll As Boolean
        Private _border As BorderStyles
        ''' <summary>
        ''' This only stores the value and changes no drawing, unlike DevExpress, where it sets the
        ''' group's border look.
        ''' </summary>
        Public Property BorderStyle As BorderStyles
            Get
                Return _border
            End Get
            Set(value As BorderStyles)
                _border = value
            End Set
        End Property
        Private _showCaption As Boolean = True
        Private _caption As String = ""
        Public Property ShowCaption As Boolean
            Get
                Return _showCaption
            End Get
            Set(value As Boolean)
                _showCaption = value
                MyBase.Text = If(value, _caption, "")
            End Set
        End Property
        Public Overrides Property Text As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                MyBase.Text = If(_showCaption, value, "")
            End Set
        End Property
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control IsNot _header Then _header.SendToBack()
        End Sub
        Private Sub RebuildHeader()
            _header.Controls.Clear()
            For Each b In CustomHeaderButtons
                Dim bb = TryCast(b, DevExpress.XtraEditors.ButtonPanel.BaseButton)
                If bb IsNot Nothing Then _header.Controls.Add(bb.MakeControl(Font, AddressOf RaiseCustomButtonClick))
            Next
            _header.Visible = CustomHeaderButtons.Count > 0
        End Sub
        Public Sub RaiseCustomButtonClick(b As DevExpress.XtraEditors.ButtonPanel.IBaseButton)
            RaiseEvent CustomButtonClick(Me, New DevExpress.XtraBars.Docking2010.BaseButtonEventArgs(b))
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class SplitGroupPanel
        Inherits Panel
        Implements ISupportInitialize
        Public Property Appearance As New AppearanceObject()
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class SplitContainerControl
        Inherits ContainerControl
        Implements ISupportInitialize
        Private ReadOnly _split As New SplitContainer() With {.Dock = DockStyle.Fill}
        Public Sub New()
            Panel1.Dock = DockStyle.Fill
            Panel2.Dock = DockStyle.Fill
            _split.Panel1.Controls.Add(Panel1)
            _split.Panel2.Controls.Add(Panel2)
            Controls.Add(_split)
        End Sub
        Public ReadOnly Property Panel1 As New SplitGroupPanel()
        Public ReadOnly Property Panel2 As New SplitGroupPanel()
        Public Property Appearance As New AppearanceObject()
        Public Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Public Property Horizontal As Boolean
            Get
                Return _split.Orientation = Orientation.Vertical
            End Get
            Set(value As Boolean)
                _split.Orientation = If(value, Orientation.Vertical, Orientation.Horizontal)
            End Set
        End Property
        Private _pos As Integer = -1
        ''' <summary>
        ''' Reading gives the splitter distance, which is Panel1's size, even when Panel2 is fixed,
        ''' while the setter counts from Panel2's side in that case. DevExpress reads back the same
        ''' measure it was given.
        ''' </summary>
        Public Property SplitterPosition As Integer
            Get
                Return _split.SplitterDistance
            End Get
            Set(value As Integer)
                _pos = value
                ApplyPosition()
            End Set
        End Property
        Private Sub ApplyPosition()
            If _pos < 0 Then Return
            Dim total = If(_split.Orientation = Orientation.Vertical, _split.Width, _split.Height)
            Dim p = If(FixedPanel = SplitFixedPanel.Panel2, total - _pos - _split.SplitterWidth, _pos)
            If p > 0 AndAlso p < total Then
                Try
                    _split.SplitterDistance = p
                Catch
                End Try
            End If
        End Sub
        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            If _split IsNot Nothing AndAlso _pos >= 0 AndAlso Not Created Then ApplyPosition()
        End Sub
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ApplyPosition()
        End Sub
        Private _fixed As SplitFixedPanel = SplitFixedPanel.Panel1
        Public Property FixedPanel As SplitFixedPanel
            Get
                Return _fixed
            End Get
            Set(value As SplitFixedPanel)
                _fixed = value
                _split.FixedPanel = CType(CInt(value), FixedPanel)
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class SplitterControl
        Inherits Splitter
        Public Property Appearance As New AppearanceObject()
        Public Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
    End Class

    Partial Public Class SeparatorControl
        Inherits Control
        Implements ISupportInitialize
        Public Sub New()
            Size = New Size(100, 20)
        End Sub
        Public Property LineColor As Color = Color.Silver
        Public Property LineThickness As Integer = 1
        Public Property LineOrientation As Orientation = Orientation.Horizontal
        ''' <summary>
        ''' LineAlignment and BackColor2 are not used by OnPaint, which always draws the line
        ''' through the middle on a plain background. DevExpress positions the line by LineAlignment
        ''' and paints the background with a gradient between BackColor and BackColor2.
        ''' </summary>
        Public Property LineAlignment As Alignment
        Public Property BackColor2 As Color
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Using p As New Pen(LineColor, LineThickness)
                If LineOrientation = Orientation.Horizontal Then
                    e.Graphics.DrawLine(p, Padding.Left, Height \ 2, Width - Padding.Right, Height \ 2)
                Else
                    e.Graphics.DrawLine(p, Width \ 2, Padding.Top, Width \ 2, Height - Padding.Bottom)
                End If
            End Using
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' ---------- forms ----------
    Partial Public Class FormIconOptions
        Public Property Icon As Icon
        Public Property Image As Image
    End Class

    Partial Public Class XtraForm
        Inherits Form
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public Property IconOptions As New FormIconOptions()
    End Class

    ' Message boxes; TestCevap lets tests answer them without showing anything.
    Partial Public Class XtraMessageBox
        Public Shared Property TestCevap As Func(Of String, DialogResult)
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            If TestCevap IsNot Nothing Then Return TestCevap(text)
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

    ' Asks for a line of text in a small dialog; when TestCevap is set it answers instead (for tests).
    Partial Public Class XtraInputBox
        Public Shared Property TestCevap As Func(Of String, String)
        Public Shared Function Show(prompt As String, title As String, defaultResponse As String) As String
            If TestCevap IsNot Nothing Then Return TestCevap(prompt)
            Using f As New XtraForm() With {.Text = title, .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterScreen, .MinimizeBox = False, .MaximizeBox = False, .ClientSize = New Size(360, 110)}
                Dim lbl As New Label() With {.Text = prompt, .Location = New Point(10, 10), .Size = New Size(340, 20)}
                Dim box As New TextBox() With {.Text = defaultResponse, .Location = New Point(10, 36), .Size = New Size(340, 22)}
                Dim ok As New Button() With {.Text = "Tamam", .DialogResult = DialogResult.OK, .Location = New Point(194, 72)}
                Dim cancel As New Button() With {.Text = "İptal", .DialogResult = DialogResult.Cancel, .Location = New Point(275, 72)}
                f.Controls.AddRange(New Control() {lbl, box, ok, cancel})
                f.AcceptButton = ok
                f.CancelButton = cancel
                If f.ShowDialog() = DialogResult.OK Then Return box.Text
                Return Nothing
            End Using
        End Function
    End Class

    Partial Public Class ListBoxControl
        Inherits ListBox
        Public Property Appearance As New AppearanceObject()
        Public Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
    End Class

    Partial Public Class StyleController
        Inherits Component
        Public Property Appearance As New AppearanceObject()
        Public Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Public Property BorderStyle As BorderStyles
    End Class
End Namespace

Namespace DevExpress.XtraEditors.ButtonPanel
    Public Interface IBaseButtonProperties
        Property Caption As String
        Property Visible As Boolean
        Property Enabled As Boolean
        Property Tag As Object
        Property GroupIndex As Integer
        Property Checked As Boolean
        Property ToolTip As String
    End Interface
    Public Interface IBaseButton
        ReadOnly Property Properties As IBaseButtonProperties
        ReadOnly Property Index As Integer
    End Interface
    ' A header/panel button (group box, dock panel, button panel).
    Partial Public Class BaseButton
        Implements IBaseButton, IBaseButtonProperties, DevExpress.XtraBars.Docking2010.IButton
        Public Sub New()
        End Sub
        Public Sub New(caption As String, useCaption As Boolean, imageOptions As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions, style As DevExpress.XtraBars.Docking2010.ButtonStyle, toolTip As String, width As Integer, enabled As Boolean, superTip As DevExpress.Utils.SuperToolTip, useImage As Boolean, checked As Boolean, visible As Boolean, tag As Object, groupIndex As Integer)
            Me.Caption = caption
            Me.UseCaption = useCaption
            If imageOptions IsNot Nothing Then Me.ImageOptions = imageOptions
            Me.Style = style
            Me.ToolTip = toolTip
            Me.Width = width
            Me.Enabled = enabled
            Me.SuperTip = superTip
            Me.Checked = checked
            Me.Visible = visible
            Me.Tag = tag
            Me.GroupIndex = groupIndex
        End Sub
        Public Property Caption As String Implements IBaseButtonProperties.Caption
        Public Property Visible As Boolean = True Implements IBaseButtonProperties.Visible
        Public Property Enabled As Boolean = True Implements IBaseButtonProperties.Enabled
        Public Property Tag As Object Implements IBaseButtonProperties.Tag
        Public Property GroupIndex As Integer Implements IBaseButtonProperties.GroupIndex
        Public Property Checked As Boolean Implements IBaseButtonProperties.Checked
        Public Property ToolTip As String Implements IBaseButtonProperties.ToolTip
        Public Property UseCaption As Boolean = True
        Public Property Width As Integer
        Public Property ImageOptions As New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Public Property Style As DevExpress.XtraBars.Docking2010.ButtonStyle
        Public Property SuperTip As DevExpress.Utils.SuperToolTip
        Public Property IsSeparator As Boolean
        Friend Collection As BaseButtonCollection
        Public ReadOnly Property Properties As IBaseButtonProperties Implements IBaseButton.Properties
            Get
                Return Me
            End Get
        End Property
        Public ReadOnly Property Index As Integer Implements IBaseButton.Index
            Get
                Return If(Collection Is Nothing, -1, Collection.IndexOf(Me))
            End Get
        End Property
        ' A WinForms button for this one, raising click through onClick.
        Public Function MakeControl(font As Font, onClick As Action(Of IBaseButton)) As Control
            If IsSeparator Then Return New Label() With {.Width = 6, .Height = 20, .Margin = New Padding(2)}
            Dim btn As New Button() With {.Margin = New Padding(1), .FlatStyle = FlatStyle.Flat, .TabStop = False, .Visible = Visible, .Enabled = Enabled}
            btn.Text = If(UseCaption, Caption, "")
            btn.Image = ImageOptions.Image
            If btn.Image IsNot Nothing AndAlso btn.Text <> "" Then btn.TextImageRelation = TextImageRelation.ImageAboveText
            Dim w = If(String.IsNullOrEmpty(btn.Text), 22, TextRenderer.MeasureText(btn.Text, font).Width + 12)
            Dim h = 22
            If btn.Image IsNot Nothing Then
                w = Math.Max(w, btn.Image.Width + 8)
                h = If(btn.Text = "", btn.Image.Height + 6, btn.Image.Height + 24)
            End If
            If btn.Text = "" AndAlso btn.Image Is Nothing Then btn.Text = If(Tag Is Nothing, "...", CStr(Tag))
            btn.Size = New Size(w, Math.Max(22, h))
            If Not String.IsNullOrEmpty(ToolTip) Then DevExpress.Utils.ToolTipController.DefaultController.SetToolTip(btn, ToolTip)
            AddHandler btn.Click, Sub(s, e) onClick(Me)
            Return btn
        End Function
    End Class
    Partial Public Class BaseButtonCollection
        Inherits NotifyingCollection(Of IBaseButton)
        Public Sub AddRange(buttons As Object())
            For Each b In buttons
                Add(DirectCast(b, IBaseButton))
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As IBaseButton)
            Dim bb = TryCast(item, BaseButton)
            If bb IsNot Nothing Then bb.Collection = Me
            MyBase.InsertItem(index, item)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.ButtonsPanelControl
    Partial Public Class ButtonImageOptions
        Public Property Image As Image
    End Class
    Partial Public Class GroupBoxButton
        Inherits DevExpress.XtraEditors.ButtonPanel.BaseButton
        Public Sub New(caption As String, useCaption As Boolean, imageOptions As ButtonImageOptions, style As DevExpress.XtraBars.Docking2010.ButtonStyle, toolTip As String, width As Integer, enabled As Boolean, superTip As SuperToolTip, useImage As Boolean, checked As Boolean, visible As Boolean, tag As Object, groupIndex As Integer)
            MyBase.New(caption, useCaption, imageOptions, style, toolTip, width, enabled, superTip, useImage, checked, visible, tag, groupIndex)
        End Sub
    End Class
End Namespace
