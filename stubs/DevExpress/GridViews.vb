' Stand-in for the DevExpress WinForms grid controls (DevExpress.XtraGrid.Views): BaseView/ColumnView hold the
' bound list and the columns (cell values, focused row, selection, new/deleted rows, summaries, layout files); GridView adds the options, appearances and events the grid raises.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base

    Partial Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
    End Class

    Partial Public Class CustomColumnDisplayTextEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, listSourceRowIndex As Integer, column As GridColumn, value As Object, displayText As String)
            Me.RowHandle = rowHandle
            Me.ListSourceRowIndex = listSourceRowIndex
            Me.Column = column
            Me.Value = value
            Me.DisplayText = displayText
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property ListSourceRowIndex As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
    End Class

    Partial Public Class FocusedRowObjectChangedEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, row As Object)
            Me.RowHandle = rowHandle
            Me.Row = row
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Row As Object
    End Class

    Partial Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _grid As GridControl
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles

        Public Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                _grid = value
            End Set
        End Property
        Friend Sub AttachGrid(g As GridControl)
            _grid = g
        End Sub

        ''' <summary>
        ''' Empty in this stub, so nothing is held back between BeginInit and EndInit, unlike
        ''' DevExpress, which defers view updates until EndInit.
        ''' </summary>
        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Overridable Sub RefreshData()
        End Sub
        Public Sub Focus()
            If _grid IsNot Nothing Then _grid.Focus()
        End Sub
        Public Sub Invalidate()
            If _grid IsNot Nothing Then _grid.Grid.Invalidate()
        End Sub
    End Class

    Partial Public Class ColumnView
        Inherits BaseView

        Public Const CheckBoxSelectorField As String = "DX$CheckboxSelectorColumn"

        Private _list As IList
        Private _props As PropertyDescriptorCollection
        Private _focused As Integer = GridControl.InvalidRowHandle
        Private _focusedRow As Object
        Private _focusedColumn As GridColumn
        Private ReadOnly _selected As New HashSet(Of Object)
        Private ReadOnly _unbound As New Dictionary(Of Object, Dictionary(Of String, Object))
        Private _lastCount As Integer

        Public Event CellValueChanged As EventHandler(Of CellValueChangedEventArgs)
        Public Event CustomColumnDisplayText As EventHandler(Of CustomColumnDisplayTextEventArgs)
        Public Event FocusedRowObjectChanged As EventHandler(Of FocusedRowObjectChangedEventArgs)
        Public Event SelectionChanged As EventHandler
        Public Event DataSourceChanged As EventHandler
        Public Event RowCountChanged As EventHandler

        Public Sub New()
            Columns = New GridColumnCollection(Me)
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection
        ''' <summary>
        ''' Only stored in this stub, and no row is ever hidden by it, unlike DevExpress, which
        ''' applies the filter criteria to the rows the view shows. ClearColumnsFilter below just
        ''' empties this string.
        ''' </summary>
        Public Property ActiveFilterString As String = ""

        Friend Overridable ReadOnly Property OptionsSelectionMultiSelect As Boolean
            Get
                Return False
            End Get
        End Property
        Friend Overridable ReadOnly Property ShowsCheckSelector As Boolean
            Get
                Return False
            End Get
        End Property
        Friend Overridable ReadOnly Property Editable As Boolean
            Get
                Return True
            End Get
        End Property
        Friend Overridable Function AllowSortColumn(c As GridColumn) As Boolean
            Return c.OptionsColumn.AllowSort <> DefaultBoolean.False
        End Function
        Friend Function CanEditColumn(c As GridColumn) As Boolean
            Return Editable AndAlso c.OptionsColumn.AllowEdit AndAlso Not c.OptionsColumn.ReadOnly
        End Function

        ' ---- the bound list ----
        Friend ReadOnly Property DataList As IList
            Get
                Return _list
            End Get
        End Property

        Public ReadOnly Property DataSource As Object
            Get
                Return _list
            End Get
        End Property

        Friend Sub SetDataSource(ds As Object, member As String)
            Dim bl = TryCast(_list, IBindingList)
            If bl IsNot Nothing Then RemoveHandler bl.ListChanged, AddressOf List_Changed
            _list = Nothing
            _props = Nothing
            If TypeOf ds Is DataTable Then
                _list = New DataView(DirectCast(ds, DataTable))
            ElseIf TypeOf ds Is DataSet Then
                Dim dset = DirectCast(ds, DataSet)
                If dset.Tables.Count > 0 Then _list = New DataView(If(String.IsNullOrEmpty(member), dset.Tables(0), dset.Tables(member)))
            ElseIf TypeOf ds Is String Then
                _list = Nothing
            ElseIf TypeOf ds Is IList Then
                _list = DirectCast(ds, IList)
            ElseIf TypeOf ds Is IListSource Then
                _list = DirectCast(ds, IListSource).GetList()
            ElseIf TypeOf ds Is IEnumerable Then
                _list = DirectCast(ds, IEnumerable).Cast(Of Object)().ToList()
            End If
            If _list IsNot Nothing Then
                If TypeOf _list Is ITypedList Then
                    _props = DirectCast(_list, ITypedList).GetItemProperties(Nothing)
                ElseIf _list.Count > 0 AndAlso _list(0) IsNot Nothing Then
                    _props = TypeDescriptor.GetProperties(_list(0))
                Else
                    Dim t = _list.GetType()
                    If t.IsGenericType Then _props = TypeDescriptor.GetProperties(t.GetGenericArguments()(0))
                End If
                bl = TryCast(_list, IBindingList)
                If bl IsNot Nothing Then AddHandler bl.ListChanged, AddressOf List_Changed
            End If
            _selected.Clear()
            _unbound.Clear()
            If Columns.Count = 0 Then PopulateColumns()
            _lastCount = DataRowCount
            SetFocusedRowCore(If(DataRowCount > 0, 0, GridControl.InvalidRowHandle), True)
            RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
            RaiseEvent RowCountChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub List_Changed(sender As Object, e As ListChangedEventArgs)
            Dim n = DataRowCount
            If n <> _lastCount Then
                _lastCount = n
                If _focused = GridControl.InvalidRowHandle AndAlso n > 0 Then
                    SetFocusedRowCore(0, True)
                ElseIf _focused >= n Then
                    SetFocusedRowCore(If(n > 0, n - 1, GridControl.InvalidRowHandle), True)
                End If
                RaiseEvent RowCountChanged(Me, EventArgs.Empty)
                If GridControl IsNot Nothing Then GridControl.UpdateFooter()
            End If
        End Sub

        Public Sub PopulateColumns()
            If _props Is Nothing Then Return
            Dim i = 0
            For Each p As PropertyDescriptor In _props
                If GetType(IList).IsAssignableFrom(p.PropertyType) Then Continue For
                Columns.Add(New GridColumn() With {.FieldName = p.Name, .Name = "col" & p.Name, .Caption = p.DisplayName, .VisibleIndex = i})
                i += 1
            Next
        End Sub

        Private Function FindProp(fieldName As String) As PropertyDescriptor
            If _props Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return Nothing
            Return _props.Find(fieldName, True)
        End Function
        Friend Function FieldType(fieldName As String) As Type
            Dim p = FindProp(fieldName)
            Return If(p Is Nothing, Nothing, p.PropertyType)
        End Function
        Friend Function PropertyName(fieldName As String) As String
            Dim p = FindProp(fieldName)
            Return If(p Is Nothing, "", p.Name)
        End Function

        ''' <summary>
        ''' Row handles in this stub are plain list indexes. There is no sorting or filtering
        ''' between a handle and its list position, and there are no group rows with negative
        ''' handles, unlike DevExpress.
        ''' </summary>
        Public ReadOnly Property DataRowCount As Integer
            Get
                Return If(_list Is Nothing, 0, _list.Count)
            End Get
        End Property

        Public Function IsValidRowHandle(rowHandle As Integer) As Boolean
            Return rowHandle >= 0 AndAlso rowHandle < DataRowCount
        End Function

        Public Function GetRow(rowHandle As Integer) As Object
            If Not IsValidRowHandle(rowHandle) Then Return Nothing
            Return _list(rowHandle)
        End Function
        Private Shared Function RowKey(row As Object) As Object
            If TypeOf row Is DataRowView Then Return DirectCast(row, DataRowView).Row
            Return row
        End Function
        Public Function GetDataSourceRowIndex(rowHandle As Integer) As Integer
            Dim r = GetRow(rowHandle)
            If r Is Nothing Then Return -1
            If TypeOf r Is DataRowView Then
                Dim dr = DirectCast(r, DataRowView).Row
                Return dr.Table.Rows.IndexOf(dr)
            End If
            Return rowHandle
        End Function
        Private Function HandleOf(row As Object) As Integer
            If _list Is Nothing OrElse row Is Nothing Then Return GridControl.InvalidRowHandle
            Dim key = RowKey(row)
            For i = 0 To _list.Count - 1
                If RowKey(_list(i)) Is key Then Return i
            Next
            Return GridControl.InvalidRowHandle
        End Function

        ' ---- cell values ----
        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            If fieldName = CheckBoxSelectorField Then Return IsRowSelected(rowHandle)
            Dim row = GetRow(rowHandle)
            If row Is Nothing Then Return Nothing
            Dim p = FindProp(fieldName)
            If p IsNot Nothing Then Return p.GetValue(row)
            Dim d As Dictionary(Of String, Object) = Nothing
            Dim v As Object = Nothing
            If _unbound.TryGetValue(RowKey(row), d) AndAlso d.TryGetValue(fieldName, v) Then Return v
            Return Nothing
        End Function
        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            If column Is Nothing Then Return Nothing
            Return GetRowCellValue(rowHandle, column.FieldName)
        End Function
        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(_focused, fieldName)
        End Function

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            Dim c = Columns.ColumnByFieldName(fieldName)
            If c Is Nothing Then c = New GridColumn() With {.FieldName = fieldName}
            SetRowCellValue(rowHandle, c, value)
        End Sub
        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            If column Is Nothing Then Return
            Dim fieldName = column.FieldName
            If fieldName = CheckBoxSelectorField Then
                If CBool(If(value, False)) Then SelectRow(rowHandle) Else UnselectRow(rowHandle)
                Return
            End If
            Dim row = GetRow(rowHandle)
            If row Is Nothing Then Return
            Dim p = FindProp(fieldName)
            If p IsNot Nothing Then
                If value Is Nothing Then value = DBNull.Value
                If TypeOf row Is DataRowView Then
                    Dim dr = DirectCast(row, DataRowView).Row
                    Dim dc = dr.Table.Columns(p.Name)
                    If TypeOf value Is String AndAlso dc.DataType IsNot GetType(String) AndAlso CStr(value) = "" Then value = DBNull.Value
                    dr(dc) = value
                Else
                    If IsDBNull(value) Then value = Nothing
                    If value IsNot Nothing AndAlso Not p.PropertyType.IsInstanceOfType(value) Then
                        Dim t = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
                        value = Convert.ChangeType(value, t)
                    End If
                    p.SetValue(row, value)
                End If
            Else
                Dim key = RowKey(row)
                Dim d As Dictionary(Of String, Object) = Nothing
                If Not _unbound.TryGetValue(key, d) Then
                    d = New Dictionary(Of String, Object)
                    _unbound(key) = d
                End If
                d(fieldName) = value
            End If
            Dim h = If(RowKey(GetRow(rowHandle)) Is RowKey(row), rowHandle, HandleOf(row))
            OnCellValueChangedCore(If(h >= 0, h, rowHandle), column, GetRowCellValue(If(h >= 0, h, rowHandle), column))
            If GridControl IsNot Nothing Then
                GridControl.Grid.Invalidate()
                GridControl.UpdateFooter()
            End If
        End Sub
        Public Sub SetFocusedRowCellValue(fieldName As String, value As Object)
            SetRowCellValue(_focused, fieldName, value)
        End Sub
        Public Sub SetFocusedRowCellValue(column As GridColumn, value As Object)
            SetRowCellValue(_focused, column, value)
        End Sub

        Friend Sub OnCellValueChangedCore(rowHandle As Integer, column As GridColumn, value As Object)
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, value))
        End Sub

        ' The text a cell shows: the column's editor/format, then the CustomColumnDisplayText handlers.
        Friend Function GetDisplayTextCore(rowHandle As Integer, column As GridColumn, value As Object) As String
            Dim t = column.GetTextCore(value)
            Dim a As New CustomColumnDisplayTextEventArgs(rowHandle, GetDataSourceRowIndex(rowHandle), column, value, t)
            RaiseEvent CustomColumnDisplayText(Me, a)
            Return If(a.DisplayText, "")
        End Function
        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            If column Is Nothing Then Return ""
            Return GetDisplayTextCore(rowHandle, column, GetRowCellValue(rowHandle, column))
        End Function

        ' ---- focus ----
        Public Property FocusedRowHandle As Integer
            Get
                Return _focused
            End Get
            Set(value As Integer)
                PostEditor()
                SetFocusedRowCore(value, False)
                If GridControl IsNot Nothing Then GridControl.SyncCurrentRow()
            End Set
        End Property

        Friend Sub SetFocusedRowCore(value As Integer, force As Boolean)
            Dim n = DataRowCount
            If value = GridControl.NewItemRowHandle Then
                ' The new item row has a handle of its own and no data row.
            ElseIf n = 0 OrElse value < 0 Then
                value = GridControl.InvalidRowHandle
            ElseIf value >= n Then
                value = n - 1
            End If
            Dim prev = _focused
            Dim prevRow = _focusedRow
            _focused = value
            _focusedRow = GetRow(value)
            If prev <> value OrElse force OrElse Not Object.ReferenceEquals(RowKey(prevRow), RowKey(_focusedRow)) Then
                RaiseEvent FocusedRowObjectChanged(Me, New FocusedRowObjectChangedEventArgs(value, _focusedRow))
            End If
        End Sub

        Public Property FocusedColumn As GridColumn
            Get
                If _focusedColumn Is Nothing Then
                    Dim vis = GetVisibleColumns()
                    If vis.Count > 0 Then Return vis(0)
                End If
                Return _focusedColumn
            End Get
            Set(value As GridColumn)
                SetFocusedColumnCore(value)
            End Set
        End Property
        Friend Sub SetFocusedColumnCore(c As GridColumn)
            If c Is _focusedColumn Then Return
            _focusedColumn = c
        End Sub

        ' ---- selection (row handles; CheckBoxRowSelect ticks are the selection) ----
        Public Function IsRowSelected(rowHandle As Integer) As Boolean
            Dim r = GetRow(rowHandle)
            If r Is Nothing Then Return False
            If Not OptionsSelectionMultiSelect Then Return rowHandle = _focused
            Return _selected.Contains(RowKey(r))
        End Function
        Public Sub SelectRow(rowHandle As Integer)
            Dim r = GetRow(rowHandle)
            If r Is Nothing Then Return
            If _selected.Add(RowKey(r)) Then SelectionChangedCore()
        End Sub
        Public Sub UnselectRow(rowHandle As Integer)
            Dim r = GetRow(rowHandle)
            If r Is Nothing Then Return
            If _selected.Remove(RowKey(r)) Then SelectionChangedCore()
        End Sub
        Friend Sub SetSelectionCore(rows As IEnumerable(Of Integer))
            _selected.Clear()
            For Each h In rows
                Dim r = GetRow(h)
                If r IsNot Nothing Then _selected.Add(RowKey(r))
            Next
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub
        Private Sub SelectionChangedCore()
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
            If GridControl IsNot Nothing Then GridControl.Grid.Invalidate()
        End Sub

        ' ---- adding and deleting rows ----
        Public Sub AddNewRow()
            If _list Is Nothing Then Return
            If GridControl IsNot Nothing Then GridControl.CloseActiveEditor(True)
            Dim added As Object = Nothing
            Dim dv = TryCast(_list, DataView)
            If dv IsNot Nothing Then
                Dim dr = dv.Table.NewRow()
                dv.Table.Rows.Add(dr)
                added = dr
            ElseIf TypeOf _list Is IBindingList AndAlso DirectCast(_list, IBindingList).AllowNew Then
                added = DirectCast(_list, IBindingList).AddNew()
                If TypeOf added Is IEditableObject Then DirectCast(added, IEditableObject).EndEdit()
            Else
                Return
            End If
            Dim h = HandleOf(added)
            SetFocusedRowCore(h, False)
            If GridControl IsNot Nothing Then GridControl.SyncCurrentRow()
        End Sub

        Public Sub DeleteRow(rowHandle As Integer)
            Dim row = GetRow(rowHandle)
            If row Is Nothing Then Return
            If GridControl IsNot Nothing Then GridControl.CloseActiveEditor(False)
            _selected.Remove(RowKey(row))
            If TypeOf row Is DataRowView Then
                DirectCast(row, DataRowView).Row.Delete()
            ElseIf Not _list.IsFixedSize AndAlso Not _list.IsReadOnly Then
                _list.RemoveAt(rowHandle)
            End If
            List_Changed(Me, Nothing)
            SetFocusedRowCore(If(DataRowCount = 0, GridControl.InvalidRowHandle, Math.Min(rowHandle, DataRowCount - 1)), False)
            If GridControl IsNot Nothing Then GridControl.SyncCurrentRow()
        End Sub

        ' ---- editing ----
        Public Function PostEditor() As Boolean
            If GridControl IsNot Nothing Then
                GridControl.CloseActiveEditor(True)
                If GridControl.Grid.IsCurrentCellInEditMode Then GridControl.Grid.EndEdit()
            End If
            Return True
        End Function
        Public Sub CloseEditor()
            PostEditor()
        End Sub

        Public Overrides Sub RefreshData()
            If _list Is Nothing Then Return
            List_Changed(Me, Nothing)
            If GridControl IsNot Nothing Then GridControl.RefreshDisplay()
        End Sub

        ' ---- columns shown ----
        Public Overridable Function GetVisibleColumns() As List(Of GridColumn)
            Return Columns.Where(Function(c) c.Visible).Select(Function(c, i) New With {c, i}) _
                .OrderBy(Function(x) x.c.VisibleIndex).ThenBy(Function(x) x.i).Select(Function(x) x.c).ToList()
        End Function

        Friend Sub OnColumnsChanged()
            If GridControl IsNot Nothing AndAlso GridControl.MainView Is Me Then GridControl.RefreshDisplayLater()
        End Sub

        Public Sub BestFitColumns()
            For Each c In GetVisibleColumns()
                BestFitColumn(c)
            Next
            If GridControl IsNot Nothing Then GridControl.RefreshDisplay()
        End Sub
        Friend Sub BestFitColumn(c As GridColumn)
            Dim f = If(GridControl IsNot Nothing, GridControl.Font, Control.DefaultFont)
            Dim w = TextRenderer.MeasureText(c.GetCaption(), f).Width + 16
            ' Only the first 500 rows are measured for each column in this stub. DevExpress by
            ' default measures all rows unless OptionsView.BestFitMaxRowCount limits them.
            For i = 0 To Math.Min(DataRowCount, 500) - 1
                w = Math.Max(w, TextRenderer.MeasureText(GetRowCellDisplayText(i, c), f).Width + 10)
            Next
            c.SetWidthCore(Math.Max(w, c.MinWidth))
        End Sub

        ' Column chooser: a small window with a tick per column.
        Private _chooser As Form
        ''' <summary>
        ''' This stub shows a small window with one tick box per column that shows or hides it. The
        ''' DevExpress Customization Form is different: it lists the hidden columns, and they are
        ''' dragged back onto the header panel.
        ''' </summary>
        Public Sub ShowCustomization()
            If _chooser IsNot Nothing AndAlso Not _chooser.IsDisposed Then
                _chooser.Activate()
                Return
            End If
            Dim f As New Form() With {.Text = "Customization", .Size = New Size(240, 320), .FormBorderStyle = FormBorderStyle.SizableToolWindow, .StartPosition = FormStartPosition.CenterParent, .ShowInTaskbar = False}
            Dim lst As New CheckedListBox() With {.Dock = DockStyle.Fill, .CheckOnClick = True}
            Dim cols = Columns.Where(Function(c) c.OptionsColumn.AllowShowHide AndAlso c.OptionsColumn.ShowInCustomizationForm).ToList()
            For Each c In cols
                lst.Items.Add(If(c.CustomizationCaption <> "", c.CustomizationCaption, c.GetCaption()), c.Visible)
            Next
            AddHandler lst.ItemCheck, Sub(s, e) cols(e.Index).Visible = (e.NewValue = CheckState.Checked)
            f.Controls.Add(lst)
            _chooser = f
            If GridControl IsNot Nothing AndAlso GridControl.FindForm() IsNot Nothing Then f.Show(GridControl.FindForm()) Else f.Show()
        End Sub
        Public Sub ColumnsCustomization()
            ShowCustomization()
        End Sub

        Public Sub ClearColumnsFilter()
            ActiveFilterString = ""
        End Sub

        ' ---- summaries ----
        Friend Function CalcSummary(kind As DevExpress.Data.SummaryItemType, fieldName As String) As Object
            If kind = DevExpress.Data.SummaryItemType.Count Then Return DataRowCount
            Dim nums As New List(Of Decimal)
            Dim vals As New List(Of Object)
            For i = 0 To DataRowCount - 1
                Dim v = GetRowCellValue(i, fieldName)
                If v Is Nothing OrElse IsDBNull(v) Then Continue For
                vals.Add(v)
                If IsNumeric(v) Then nums.Add(CDec(v))
            Next
            Select Case kind
                Case DevExpress.Data.SummaryItemType.Sum : Return nums.Sum()
                Case DevExpress.Data.SummaryItemType.Average : Return If(nums.Count = 0, CObj(Nothing), nums.Average())
                Case DevExpress.Data.SummaryItemType.Max
                    If vals.Count = 0 Then Return Nothing
                    If nums.Count = vals.Count Then Return nums.Max()
                    Return vals.Max(Function(x) DirectCast(x, IComparable))
                Case DevExpress.Data.SummaryItemType.Min
                    If vals.Count = 0 Then Return Nothing
                    If nums.Count = vals.Count Then Return nums.Min()
                    Return vals.Min(Function(x) DirectCast(x, IComparable))
            End Select
            Return Nothing
        End Function
    End Class
End Namespace
