' Stand-in for the DevExpress WinForms grid controls (DevExpress.XtraGrid): GridControl shows its MainView
' in a WinForms DataGridView; the views read and write the bound list (DataTable, DataView, BindingSource, IList),
' row handles are the positions in the grid's own (sorted) view of the list.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid

    Partial Public Class GridControlNavigator
        Public Property Margin As Padding
        Public Property ToolTip As String = ""
        Public Property ToolTipIconType As ToolTipIconType
    End Class

    Partial Public Class GridSummaryItem
        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub
        Public Property SummaryType As DevExpress.Data.SummaryItemType = DevExpress.Data.SummaryItemType.None
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
        Public Property Tag As Object
        Friend Column As GridColumn
        ' The summary over all data rows of the column's view.
        Public ReadOnly Property SummaryValue As Object
            Get
                If Column Is Nothing OrElse Column.View Is Nothing Then Return Nothing
                Return Column.View.CalcSummary(SummaryType, If(FieldName <> "", FieldName, Column.FieldName))
            End Get
        End Property
        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing Then Return ""
            If DisplayFormat <> "" Then
                If DisplayFormat.Contains("{") Then Return String.Format(DisplayFormat, value)
                If TypeOf value Is IFormattable Then Return DirectCast(value, IFormattable).ToString(DisplayFormat, Nothing)
            End If
            Return value.ToString()
        End Function
        Public ReadOnly Property SummaryText As String
            Get
                Return GetDisplayText(SummaryValue)
            End Get
        End Property
    End Class

    Partial Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String, tag As Object)
            MyBase.New(summaryType, fieldName, displayFormat)
            Me.Tag = tag
        End Sub
    End Class

    Partial Public Class GridColumnSummaryItemCollection
        Inherits Collection(Of GridSummaryItem)
        Private ReadOnly _col As GridColumn
        Public Sub New(col As GridColumn)
            _col = col
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As GridSummaryItem)
            If item Is Nothing Then Return
            item.Column = _col
            MyBase.InsertItem(index, item)
        End Sub
        Public Sub AddRange(items As GridSummaryItem())
            For Each i In items
                If i IsNot Nothing Then Add(i)
            Next
        End Sub
        Public Overloads Function Add(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String) As GridColumnSummaryItem
            Dim i As New GridColumnSummaryItem(summaryType, fieldName, displayFormat)
            Add(i)
            Return i
        End Function
    End Class

    Partial Public Class ViewRepositoryCollection
        Inherits Collection(Of BaseView)
        Public Sub AddRange(views As BaseView())
            For Each v In views
                If v IsNot Nothing AndAlso Not Contains(v) Then Add(v)
            Next
        End Sub
    End Class

    ' The DataGridView that shows a grid control's main view; Enter and Escape reach KeyDown once, as in the grid.
    Friend Class GridDisplay
        Inherits DataGridView
        Private _lastKey As Keys = Keys.None
        Private _lastTick As Integer
        Private Function Seen(k As Keys) As Boolean
            If k = _lastKey AndAlso Math.Abs(Environment.TickCount - _lastTick) < 300 Then
                _lastKey = Keys.None
                Return True
            End If
            _lastKey = k
            _lastTick = Environment.TickCount
            Return False
        End Function
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            Dim k = keyData And Keys.KeyCode
            If (k = Keys.Enter OrElse k = Keys.Escape) AndAlso Not IsCurrentCellInEditMode AndAlso Not Seen(keyData) Then
                Dim e As New KeyEventArgs(keyData)
                MyBase.OnKeyDown(e)
                If e.Handled Then Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            Dim k = e.KeyCode
            If (k = Keys.Enter OrElse k = Keys.Escape) AndAlso Seen(e.KeyData) Then Return
            MyBase.OnKeyDown(e)
        End Sub
        ' Enter with no cell being edited goes to KeyDown only; the current row stays.
        Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
            If e.KeyCode = Keys.Enter AndAlso Not IsCurrentCellInEditMode Then Return True
            Return MyBase.ProcessDataGridViewKey(e)
        End Function
        ' The new item row has no item in the list (OnUserAddedRow): the list's position goes to its last item
        ' first, so that Mono's own move of the position does not take the current cell back from the new row.
        Protected Overrides Function SetCurrentCellAddressCore(columnIndex As Integer, rowIndex As Integer, setAnchorCellAddress As Boolean, validateCurrentCell As Boolean, throughMouseClick As Boolean) As Boolean
            If rowIndex > 0 AndAlso rowIndex = NewRowIndex AndAlso DataSource IsNot Nothing Then BindingContext(DataSource, DataMember).Position = rowIndex - 1
            Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
        End Function
        ' Mono would add a pending row to the list as soon as its new-row line is entered (and go on adding from it after a new data source); a row is added only when a value is typed there (GridControl's CellBeginEdit).
        Protected Overrides Sub OnUserAddedRow(e As DataGridViewRowEventArgs)
        End Sub
    End Class

    Partial Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Public Const NewItemRowHandle As Integer = Integer.MinValue + 1

        Friend ReadOnly Grid As New GridDisplay()
        Private ReadOnly _footer As New Label()
        Private ReadOnly _groupPanel As New Label() With {.Dock = DockStyle.Top, .Height = 26, .TextAlign = ContentAlignment.MiddleLeft, .BackColor = SystemColors.ControlDark, .Text = "Drag a column header here to group by that column", .Visible = False}
        Private _ds As Object
        Private _mainView As BaseView
        Private _dirty As Boolean = True
        Private _init As Integer
        Private _building As Boolean

        Public Event EditorKeyDown As KeyEventHandler

        Public Sub New()
            Grid.Dock = DockStyle.Fill
            Grid.AutoGenerateColumns = False
            Grid.AllowUserToAddRows = False
            Grid.AllowUserToDeleteRows = False
            Grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Grid.BackgroundColor = SystemColors.Window
            Grid.BorderStyle = System.Windows.Forms.BorderStyle.None
            Grid.VirtualMode = True
            _footer.Dock = DockStyle.Bottom
            _footer.Height = 22
            _footer.AutoSize = False
            _footer.TextAlign = ContentAlignment.MiddleLeft
            _footer.Visible = False
            Controls.Add(Grid)
            Controls.Add(_footer)
            Controls.Add(_groupPanel)
            AddHandler Grid.CurrentCellChanged, AddressOf Grid_CurrentCellChanged
            AddHandler Grid.CellValueChanged, AddressOf Grid_CellValueChanged
            AddHandler Grid.CellValueNeeded, AddressOf Grid_CellValueNeeded
            AddHandler Grid.CellValuePushed, AddressOf Grid_CellValuePushed
            AddHandler Grid.CellFormatting, AddressOf Grid_CellFormatting
            AddHandler Grid.RowPostPaint, AddressOf Grid_RowPostPaint
            AddHandler Grid.DataError, Sub(s, e) e.ThrowException = False
            AddHandler Grid.CellBeginEdit, AddressOf Grid_CellBeginEdit
            AddHandler Grid.CellContentClick, AddressOf Grid_CellContentClick
            AddHandler Grid.SelectionChanged, AddressOf Grid_SelectionChanged
            AddHandler Grid.MouseDown, AddressOf Grid_MouseDown
            AddHandler Grid.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler Grid.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler Grid.Click, Sub(s, e) OnClick(e)
            AddHandler Grid.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler Grid.KeyPress, AddressOf Grid_KeyPress
            AddHandler Grid.EditingControlShowing, AddressOf Grid_EditingControlShowing
            AddHandler Grid.ColumnWidthChanged, AddressOf Grid_ColumnWidthChanged
            AddHandler Grid.ColumnDisplayIndexChanged, AddressOf Grid_ColumnDisplayIndexChanged
        End Sub

        Public Property DataMember As String = ""
        Public ReadOnly Property EmbeddedNavigator As New GridControlNavigator()
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Public Property MenuManager As Object
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection()
        Public ReadOnly Property ViewCollection As New ViewRepositoryCollection()

        Public Property DataSource As Object
            Get
                Return _ds
            End Get
            Set(value As Object)
                _ds = value
                Dim v = TryCast(_mainView, ColumnView)
                If v IsNot Nothing Then v.SetDataSource(value, DataMember)
                RefreshDisplay()
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                _mainView = value
                If value IsNot Nothing Then
                    value.AttachGrid(Me)
                    If Not ViewCollection.Contains(value) Then ViewCollection.Add(value)
                    Dim v = TryCast(value, ColumnView)
                    If v IsNot Nothing AndAlso _ds IsNot Nothing Then v.SetDataSource(_ds, DataMember)
                End If
                RefreshDisplay()
            End Set
        End Property

        ''' <summary>
        ''' This stub always returns MainView. In DevExpress, DefaultView is the view shown at the
        ''' top level, so it gives the detail view instead of MainView while a detail view is
        ''' zoomed.
        ''' </summary>
        Public ReadOnly Property DefaultView As BaseView
            Get
                Return _mainView
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _init > 0 Then _init -= 1
            RefreshDisplay()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If _dirty Then RefreshDisplay()
        End Sub

        ' Column changes come in bursts (designer, layout restore): one rebuild once the burst is over.
        Private _pending As Boolean
        Friend Sub RefreshDisplayLater()
            _dirty = True
            If Not IsHandleCreated OrElse _pending Then Return
            _pending = True
            BeginInvoke(New MethodInvoker(Sub()
                                              _pending = False
                                              If _dirty Then RefreshDisplay()
                                          End Sub))
        End Sub

        ' Rebuilds the shown columns and rows from the main view (only once the control has a window).
        Friend Sub RefreshDisplay()
            _dirty = True
            If _init > 0 OrElse Not IsHandleCreated OrElse _building Then Return
            _dirty = False
            _building = True
            Try
                CloseActiveEditor(True)
                Grid.DataSource = Nothing
                Grid.Columns.Clear()
                Dim v = TryCast(_mainView, ColumnView)
                If v Is Nothing Then Return
                Dim gv = TryCast(v, GridView)
                If v.ShowsCheckSelector Then
                    Dim sc As New DataGridViewCheckBoxColumn()
                    sc.Name = ColumnView.CheckBoxSelectorField
                    sc.HeaderText = ""
                    sc.Width = 30
                    sc.Frozen = True
                    sc.SortMode = DataGridViewColumnSortMode.NotSortable
                    Grid.Columns.Add(sc)
                End If
                For Each c In v.GetVisibleColumns()
                    Dim dc As DataGridViewColumn
                    Dim t = v.FieldType(c.FieldName)
                    If TypeOf c.ColumnEdit Is RepositoryItemCheckEdit OrElse (c.ColumnEdit Is Nothing AndAlso t Is GetType(Boolean)) Then
                        dc = New DataGridViewCheckBoxColumn()
                    ElseIf TypeOf c.ColumnEdit Is RepositoryItemPictureEdit OrElse (t IsNot Nothing AndAlso GetType(Image).IsAssignableFrom(t)) Then
                        dc = New DataGridViewImageColumn() With {.ImageLayout = DataGridViewImageCellLayout.Zoom}
                    Else
                        dc = New DataGridViewTextBoxColumn() With {.CellTemplate = New NumberTextCell()}
                    End If
                    dc.Name = If(c.Name <> "", c.Name, c.FieldName)
                    dc.HeaderText = c.GetCaption()
                    dc.Width = Math.Max(If(c.Width > 0, c.Width, 75), 20)
                    dc.Tag = c
                    If t IsNot Nothing Then dc.DataPropertyName = v.PropertyName(c.FieldName)
                    dc.ReadOnly = Not v.CanEditColumn(c)
                    dc.SortMode = If(t IsNot Nothing AndAlso v.AllowSortColumn(c), DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
                    Dim ha = c.AppearanceCell.TextOptions.HAlignment
                    If ha = HorzAlignment.Center Then dc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    If ha = HorzAlignment.Far Then dc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    If c.AppearanceCell.Options.UseFont Then dc.DefaultCellStyle.Font = c.AppearanceCell.Font
                    If gv IsNot Nothing AndAlso gv.OptionsView.ColumnAutoWidth Then dc.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    Grid.Columns.Add(dc)
                Next
                Grid.RowHeadersVisible = gv Is Nothing OrElse gv.OptionsView.ShowIndicator
                _groupPanel.Visible = gv IsNot Nothing AndAlso gv.OptionsView.ShowGroupPanel
                If gv IsNot Nothing AndAlso gv.IndicatorWidth > 20 Then Grid.RowHeadersWidth = gv.IndicatorWidth
                If gv IsNot Nothing Then
                    Grid.ColumnHeadersVisible = gv.OptionsView.ShowColumnHeaders
                    If gv.RowHeight > 0 Then Grid.RowTemplate.Height = gv.RowHeight
                    If gv.Appearance.HeaderPanel.Options.UseFont Then Grid.ColumnHeadersDefaultCellStyle.Font = gv.Appearance.HeaderPanel.Font
                End If
                Grid.MultiSelect = v.OptionsSelectionMultiSelect AndAlso Not v.ShowsCheckSelector
                Grid.AllowUserToAddRows = gv IsNot Nothing AndAlso gv.OptionsView.NewItemRowPosition <> NewItemRowPosition.None AndAlso v.Editable AndAlso TypeOf v.DataList Is IBindingList
                Grid.ReadOnly = False
                Grid.DataSource = v.DataList
                SyncCurrentRow()
                UpdateFooter()
            Finally
                _building = False
            End Try
        End Sub

        Friend Sub UpdateFooter()
            Dim gv = TryCast(_mainView, GridView)
            If gv Is Nothing OrElse Not gv.OptionsView.ShowFooter Then
                _footer.Visible = False
                Return
            End If
            Dim parts As New List(Of String)
            For Each c In gv.GetVisibleColumns()
                For Each s In c.Summary
                    If s.SummaryType <> DevExpress.Data.SummaryItemType.None Then parts.Add(c.GetCaption() & ": " & s.SummaryText)
                Next
            Next
            _footer.Text = String.Join("    ", parts)
            _footer.Visible = True
        End Sub

        Friend Sub SyncCurrentRow()
            Dim v = TryCast(_mainView, ColumnView)
            If v Is Nothing OrElse Not IsHandleCreated Then Return
            Dim h = v.FocusedRowHandle
            If h < 0 OrElse h >= Grid.Rows.Count OrElse Grid.Columns.Count = 0 Then Return
            Dim cur = Grid.CurrentCell
            If cur IsNot Nothing AndAlso cur.RowIndex = h Then Return
            Dim ci = If(cur IsNot Nothing, cur.ColumnIndex, -1)
            If ci < 0 Then
                For Each dc As DataGridViewColumn In Grid.Columns
                    If dc.Visible Then ci = dc.Index : Exit For
                Next
            End If
            If ci < 0 Then Return
            Dim was = _building
            _building = True
            Try
                Grid.CurrentCell = Grid.Rows(h).Cells(ci)
            Catch
            Finally
                _building = was
            End Try
        End Sub

        Private Function ColumnOf(index As Integer) As GridColumn
            If index < 0 OrElse index >= Grid.Columns.Count Then Return Nothing
            Return TryCast(Grid.Columns(index).Tag, GridColumn)
        End Function
        Private Function IsSelector(index As Integer) As Boolean
            Return index >= 0 AndAlso index < Grid.Columns.Count AndAlso Grid.Columns(index).Name = ColumnView.CheckBoxSelectorField
        End Function

        Private Sub Grid_CurrentCellChanged(sender As Object, e As EventArgs)
            If _building Then Return
            Dim v = TryCast(_mainView, ColumnView)
            Dim cur = Grid.CurrentCell
            If v Is Nothing OrElse cur Is Nothing Then Return
            Dim c = ColumnOf(cur.ColumnIndex)
            If c IsNot Nothing Then v.SetFocusedColumnCore(c)
            If cur.RowIndex < v.DataRowCount Then
                v.SetFocusedRowCore(cur.RowIndex, False)
            ElseIf cur.RowIndex = Grid.NewRowIndex Then
                v.SetFocusedRowCore(NewItemRowHandle, False)
            End If
        End Sub

        Private Sub Grid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
            If _building OrElse e.RowIndex < 0 Then Return
            Dim v = TryCast(_mainView, ColumnView)
            Dim c = ColumnOf(e.ColumnIndex)
            If v Is Nothing OrElse c Is Nothing OrElse Grid.Columns(e.ColumnIndex).DataPropertyName = "" Then Return
            v.OnCellValueChangedCore(e.RowIndex, c, v.GetRowCellValue(e.RowIndex, c))
            UpdateFooter()
        End Sub

        Private Sub Grid_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs)
            Dim v = TryCast(_mainView, ColumnView)
            If v Is Nothing OrElse e.RowIndex >= v.DataRowCount Then Return
            If IsSelector(e.ColumnIndex) Then
                e.Value = v.IsRowSelected(e.RowIndex)
            Else
                Dim c = ColumnOf(e.ColumnIndex)
                If c IsNot Nothing Then e.Value = v.GetRowCellValue(e.RowIndex, c)
            End If
        End Sub

        Private Sub Grid_CellValuePushed(sender As Object, e As DataGridViewCellValueEventArgs)
            Dim v = TryCast(_mainView, ColumnView)
            If v Is Nothing OrElse e.RowIndex >= v.DataRowCount Then Return
            If IsSelector(e.ColumnIndex) Then
                If CBool(If(e.Value, False)) Then v.SelectRow(e.RowIndex) Else v.UnselectRow(e.RowIndex)
            Else
                Dim c = ColumnOf(e.ColumnIndex)
                If c IsNot Nothing Then v.SetRowCellValue(e.RowIndex, c, e.Value)
            End If
        End Sub

        ' Mono ticks a check box on its click and raises no dirty-state change for it: the tick reaches the view at once.
        Private Sub Grid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)
            If TypeOf Grid.CurrentCell Is DataGridViewCheckBoxCell Then Grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        Private Sub Grid_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            Dim v = TryCast(_mainView, ColumnView)
            If v Is Nothing OrElse e.RowIndex < 0 OrElse e.RowIndex >= v.DataRowCount Then Return
            Dim gv = TryCast(v, GridView)
            Dim c = ColumnOf(e.ColumnIndex)
            If gv IsNot Nothing Then
                Dim app = gv.GetRowAppearance(e.RowIndex, c, e.Value)
                If Not app.BackColor.IsEmpty Then e.CellStyle.BackColor = app.BackColor
                If Not app.ForeColor.IsEmpty Then e.CellStyle.ForeColor = app.ForeColor
                If app.Options.UseFont Then e.CellStyle.Font = app.Font
            End If
            If c Is Nothing OrElse TypeOf Grid.Columns(e.ColumnIndex) IsNot DataGridViewTextBoxColumn Then Return
            e.Value = v.GetDisplayTextCore(e.RowIndex, c, e.Value)
            e.FormattingApplied = True
        End Sub

        Private Sub Grid_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs)
            Dim gv = TryCast(_mainView, GridView)
            If gv Is Nothing OrElse Not Grid.RowHeadersVisible OrElse e.RowIndex >= gv.DataRowCount Then Return
            Dim a = gv.RaiseIndicator(e.RowIndex)
            If a Is Nothing OrElse String.IsNullOrEmpty(a.Info.DisplayText) Then Return
            Dim r As New Rectangle(e.RowBounds.Left + 2, e.RowBounds.Top, Grid.RowHeadersWidth - 4, e.RowBounds.Height)
            Dim flags = TextFormatFlags.VerticalCenter Or If(a.Appearance.TextOptions.HAlignment = HorzAlignment.Near, TextFormatFlags.Left, TextFormatFlags.Right)
            TextRenderer.DrawText(e.Graphics, a.Info.DisplayText, Grid.RowHeadersDefaultCellStyle.Font, r, Grid.RowHeadersDefaultCellStyle.ForeColor, flags)
        End Sub

        Private Sub Grid_SelectionChanged(sender As Object, e As EventArgs)
            Dim v = TryCast(_mainView, ColumnView)
            If _building OrElse v Is Nothing OrElse v.ShowsCheckSelector OrElse Not v.OptionsSelectionMultiSelect Then Return
            Dim rows As New List(Of Integer)
            For Each r As DataGridViewRow In Grid.SelectedRows
                If r.Index < v.DataRowCount Then rows.Add(r.Index)
            Next
            v.SetSelectionCore(rows)
        End Sub

        Private Sub Grid_MouseDown(sender As Object, e As MouseEventArgs)
            If e.Button <> MouseButtons.Right Then Return
            Dim gv = TryCast(_mainView, GridView)
            If gv Is Nothing Then Return
            Dim hi = gv.CalcHitInfo(e.Location)
            If hi.RowHandle >= 0 Then gv.FocusedRowHandle = hi.RowHandle
        End Sub

        Private Sub Grid_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
            RemoveHandler e.Control.KeyDown, AddressOf Editor_KeyDown
            AddHandler e.Control.KeyDown, AddressOf Editor_KeyDown
        End Sub
        Private Sub Editor_KeyDown(sender As Object, e As KeyEventArgs)
            RaiseEvent EditorKeyDown(sender, e)
        End Sub

        Private Sub Grid_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs)
            If _building Then Return
            Dim c = TryCast(e.Column.Tag, GridColumn)
            If c IsNot Nothing Then c.SetWidthCore(e.Column.Width)
        End Sub

        Private Sub Grid_ColumnDisplayIndexChanged(sender As Object, e As DataGridViewColumnEventArgs)
            If _building Then Return
            Dim i = 0
            For Each dc In Grid.Columns.Cast(Of DataGridViewColumn)().OrderBy(Function(x) x.DisplayIndex)
                Dim c = TryCast(dc.Tag, GridColumn)
                If c IsNot Nothing Then c.SetVisibleIndexCore(i) : i += 1
            Next
        End Sub

        ' A number cell takes the number in the user's culture, group separators and currency symbol included.
        Private Class NumberTextCell
            Inherits DataGridViewTextBoxCell
            Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle, formattedValueTypeConverter As TypeConverter, valueTypeConverter As TypeConverter) As Object
                Dim c = If(OwningColumn Is Nothing, Nothing, TryCast(OwningColumn.Tag, GridColumn))
                Dim t = If(c Is Nothing OrElse c.View Is Nothing, Nothing, c.View.FieldType(c.FieldName))
                If t IsNot Nothing Then t = If(Nullable.GetUnderlyingType(t), t)
                Dim d As Decimal
                If t IsNot Nothing AndAlso Type.GetTypeCode(t) >= TypeCode.SByte AndAlso Type.GetTypeCode(t) <= TypeCode.Decimal AndAlso
                   Decimal.TryParse(CStr(formattedValue), Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, d) Then Return Convert.ChangeType(d, t)
                Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
            End Function
        End Class

        ' In-place editors: columns with a repository editor (lookup, button, date...) edit through that editor.
        Private _editor As DevExpress.XtraEditors.BaseEdit
        Private _editRow As Integer
        Private _editCol As GridColumn
        Private _editStart As Object

        Private Sub Grid_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs)
            Dim v = TryCast(_mainView, ColumnView)
            If v Is Nothing OrElse IsSelector(e.ColumnIndex) Then Return
            If e.RowIndex = Grid.NewRowIndex Then
                ' Typing into the new item row adds a row to the list and edits that row's cell.
                e.Cancel = True
                v.AddNewRow()
                Grid.CurrentCell = Grid(e.ColumnIndex, v.FocusedRowHandle)
                Grid.BeginEdit(True)
                Return
            End If
            Dim c = ColumnOf(e.ColumnIndex)
            If c Is Nothing Then Return
            Dim ri = c.ColumnEdit
            If ri Is Nothing OrElse TypeOf ri Is RepositoryItemCheckEdit OrElse TypeOf ri Is RepositoryItemPictureEdit OrElse ri.GetType() Is GetType(RepositoryItemTextEdit) Then Return
            e.Cancel = True
            ' Mono asks again for the key's character: the editor open on this cell takes it (Grid_KeyPress).
            If _editor IsNot Nothing AndAlso _editRow = e.RowIndex AndAlso _editCol Is c Then Return
            ShowActiveEditor(e.RowIndex, e.ColumnIndex, c)
        End Sub

        ' The character of the key that opened the cell's editor comes to the grid: the editor gets it.
        Private Sub Grid_KeyPress(sender As Object, e As KeyPressEventArgs)
            Dim t = TryCast(_editor, DevExpress.XtraEditors.TextEdit)
            If t Is Nothing OrElse Char.IsControl(e.KeyChar) Then Return
            t.TypeChar(e.KeyChar)
            e.Handled = True
        End Sub

        Private Sub ShowActiveEditor(row As Integer, colIndex As Integer, c As GridColumn)
            CloseActiveEditor(True)
            Dim v = TryCast(_mainView, ColumnView)
            Dim ed = c.ColumnEdit.CreateEditor()
            If ed Is Nothing Then Return
            _editRow = row
            _editCol = c
            _editStart = v.GetRowCellValue(row, c)
            ed.EditValue = _editStart
            ed.Bounds = Grid.GetCellDisplayRectangle(colIndex, row, False)
            _editor = ed
            Grid.Controls.Add(ed)
            AddHandler ed.Leave, Sub(s, a) CloseWhenLeft(ed)
            Dim pe = TryCast(ed, DevExpress.XtraEditors.PopupBaseEdit)
            If pe IsNot Nothing Then AddHandler pe.Closed, Sub(s, a) CloseWhenLeft(ed)
            AddHandler ed.KeyDown, AddressOf ActiveEditor_KeyDown
            ' Tab and Enter reach the editor (not the grid behind it), which closes and moves on.
            For Each k As Control In ed.Controls
                AddHandler k.PreviewKeyDown, Sub(s, a) a.IsInputKey = a.IsInputKey OrElse a.KeyCode = Keys.Tab OrElse a.KeyCode = Keys.Enter
            Next
            ed.Focus()
        End Sub

        Private Sub ActiveEditor_KeyDown(sender As Object, e As KeyEventArgs)
            RaiseEvent EditorKeyDown(sender, e)
            If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Tab Then
                Dim ci = If(Grid.CurrentCell Is Nothing, -1, Grid.CurrentCell.ColumnIndex)
                CloseActiveEditor(True)
                Grid.Focus()
                If e.KeyCode = Keys.Tab AndAlso ci >= 0 AndAlso ci + 1 < Grid.ColumnCount Then Grid.CurrentCell = Grid(ci + 1, Grid.CurrentCell.RowIndex)
                e.Handled = True
            ElseIf e.KeyCode = Keys.Escape Then
                CloseActiveEditor(False)
                Grid.Focus()
            End If
        End Sub

        ' Once the focus has settled (not while the editor's own button handles its click), an editor that
        ' has lost it, with no drop-down open, posts its value and closes.
        Private Sub CloseWhenLeft(ed As DevExpress.XtraEditors.BaseEdit)
            BeginInvoke(New MethodInvoker(Sub()
                                              Dim pe = TryCast(ed, DevExpress.XtraEditors.PopupBaseEdit)
                                              If _editor Is ed AndAlso Not ed.ContainsFocus AndAlso Not (pe IsNot Nothing AndAlso pe.IsPopupOpen) Then CloseActiveEditor(True)
                                          End Sub))
        End Sub

        ' Writes the active editor's value into the row (when asked and changed) and removes the editor.
        Friend Sub CloseActiveEditor(commit As Boolean)
            Dim ed = _editor
            If ed Is Nothing Then Return
            _editor = Nothing
            ' A typed text (a date) becomes the editor's value first.
            If commit AndAlso TypeOf ed Is DevExpress.XtraEditors.TextEdit Then DirectCast(ed, DevExpress.XtraEditors.TextEdit).PostText()
            Dim v = TryCast(_mainView, ColumnView)
            If commit AndAlso v IsNot Nothing AndAlso Not Object.Equals(ed.EditValue, _editStart) Then
                v.SetRowCellValue(_editRow, _editCol, ed.EditValue)
            End If
            Grid.Controls.Remove(ed)
            ed.Dispose()
        End Sub
    End Class
End Namespace
