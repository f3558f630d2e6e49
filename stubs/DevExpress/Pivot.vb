' Stand-in for the DevExpress WinForms pivot grid (DevExpress.XtraPivotGrid): the rows of the data source are
' grouped by the row-area fields and the column-area fields, each data-area field summed per cell, and the
' result shown in a WinForms DataGridView.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils

Namespace DevExpress.XtraPivotGrid

    Public Enum PivotArea
        RowArea = 0
        ColumnArea = 1
        FilterArea = 2
        DataArea = 3
    End Enum

    Public Enum PivotSummaryType
        Count = 0
        Sum = 1
        Min = 2
        Max = 3
        Average = 4
    End Enum

    Partial Public Class PivotGridField
        Inherits Component
        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Area As PivotArea = PivotArea.FilterArea
        Public Property AreaIndex As Integer
        Public Property Visible As Boolean = True
        Public Property Width As Integer = 100
        Public Property MinWidth As Integer
        Public Property SummaryType As PivotSummaryType = PivotSummaryType.Sum
        Public Property Tag As Object
        Public ReadOnly Property CellFormat As New FormatInfo()
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public Function GetCaption() As String
            Return If(Caption <> "", Caption, FieldName)
        End Function
    End Class

    Partial Public Class PivotGridFieldCollection
        Inherits Collection(Of PivotGridField)
        Private ReadOnly _owner As PivotGridControl
        Public Sub New(owner As PivotGridControl)
            _owner = owner
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As PivotGridField)
            If item Is Nothing Then Return
            MyBase.InsertItem(index, item)
            _owner.RefreshData()
        End Sub
        Public Sub AddRange(fields As PivotGridField())
            For Each f In fields
                If f IsNot Nothing AndAlso Not Contains(f) Then Add(f)
            Next
        End Sub
    End Class

    Partial Public Class PivotGridOptionsView
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowColumnTotals As Boolean = True
        Public Property ShowDataHeaders As Boolean = True
        Public Property ShowFilterHeaders As Boolean = True
        Public Property ShowRowTotals As Boolean = True
        Public Property RowTreeOffset As Integer
        Public Property RowTreeWidth As Integer
    End Class

    Partial Public Class PivotGridOptionsDataField
        Public Property RowHeaderWidth As Integer
    End Class

    Partial Public Class PivotGridControl
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly _grid As New DataGridView()
        Private _ds As Object
        Private _init As Integer
        Private _dataFields As New List(Of PivotGridField)

        Public Sub New()
            Fields = New PivotGridFieldCollection(Me)
            _grid.Dock = DockStyle.Fill
            _grid.ReadOnly = True
            _grid.AllowUserToAddRows = False
            _grid.AllowUserToDeleteRows = False
            _grid.RowHeadersVisible = False
            _grid.BackgroundColor = SystemColors.Window
            AddHandler _grid.DataError, Sub(s, e) e.ThrowException = False
            AddHandler _grid.CellFormatting, AddressOf Grid_CellFormatting
            AddHandler _grid.DataBindingComplete, AddressOf Grid_DataBindingComplete
            Controls.Add(_grid)
        End Sub

        Public ReadOnly Property Fields As PivotGridFieldCollection
        Public ReadOnly Property OptionsView As New PivotGridOptionsView()
        Public ReadOnly Property OptionsDataField As New PivotGridOptionsDataField()

        Public Property DataSource As Object
            Get
                Return _ds
            End Get
            Set(value As Object)
                _ds = value
                RefreshData()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _init > 0 Then _init -= 1
            RefreshData()
        End Sub

        Private Function SourceRows() As List(Of Func(Of String, Object))
            Dim res As New List(Of Func(Of String, Object))
            Dim list As IList = Nothing
            If TypeOf _ds Is DataTable Then
                list = DirectCast(_ds, DataTable).DefaultView
            ElseIf TypeOf _ds Is IListSource Then
                list = DirectCast(_ds, IListSource).GetList()
            ElseIf TypeOf _ds Is IList Then
                list = DirectCast(_ds, IList)
            End If
            If list Is Nothing Then Return res
            Dim props = If(TypeOf list Is ITypedList, DirectCast(list, ITypedList).GetItemProperties(Nothing), Nothing)
            For Each item In list
                Dim it = item
                Dim pc = If(props, TypeDescriptor.GetProperties(it))
                res.Add(Function(f As String)
                            Dim p = pc.Find(f, True)
                            Return If(p Is Nothing, Nothing, p.GetValue(it))
                        End Function)
            Next
            Return res
        End Function

        Private Function AreaFields(a As PivotArea) As List(Of PivotGridField)
            Return Fields.Where(Function(f) f.Visible AndAlso f.Area = a).OrderBy(Function(f) f.AreaIndex).ToList()
        End Function

        ' Builds the summary table: one column per row field, then one per (column-field values x data field).
        Public Sub RefreshData()
            ' Only the grouped cells are produced, and no grand totals or subtotals are added,
            ' even though ShowRowTotals and ShowColumnTotals default to True, whereas the
            ' DevExpress pivot grid shows totals when those options are on.
            If _init > 0 Then Return
            Dim rowF = AreaFields(PivotArea.RowArea)
            Dim colF = AreaFields(PivotArea.ColumnArea)
            _dataFields = AreaFields(PivotArea.DataArea)
            Dim t As New DataTable()
            For Each f In rowF
                Dim rc = t.Columns.Add("R" & t.Columns.Count, GetType(Object))
                rc.Caption = f.GetCaption()
                rc.ExtendedProperties("field") = f
            Next
            Dim rows = SourceRows()
            Dim key = Function(r As Func(Of String, Object), fs As List(Of PivotGridField)) String.Join(ChrW(1), fs.Select(Function(f) Convert.ToString(r(f.FieldName))))
            ' Column keys, and row keys below, are compared as joined text, so numbers and dates
            ' sort by their string form ("10" before "9"), unlike DevExpress, which sorts field
            ' values by their own type.
            Dim colKeys = rows.Select(Function(r) key(r, colF)).Distinct().OrderBy(Function(k) k).ToList()
            If colKeys.Count = 0 Then colKeys.Add("")
            Dim colIndex As New Dictionary(Of String, Integer)
            For Each ck In colKeys
                For Each df In _dataFields
                    ' Several column fields are flattened into one header caption joined with " |
                    ' " instead of the nested, expandable column headers DevExpress draws.
                    Dim cap = If(colF.Count = 0, df.GetCaption(), ck.Replace(ChrW(1), " | ") & If(_dataFields.Count > 1, " - " & df.GetCaption(), ""))
                    Dim dc = t.Columns.Add("D" & t.Columns.Count, GetType(Decimal))
                    dc.Caption = cap
                    dc.ExtendedProperties("field") = df
                    colIndex(ck & ChrW(2) & df.FieldName & ChrW(2) & _dataFields.IndexOf(df)) = dc.Ordinal
                Next
            Next
            Dim groups = rows.GroupBy(Function(r) key(r, rowF)).OrderBy(Function(g) g.Key)
            For Each g In groups
                Dim dr = t.NewRow()
                Dim first = g.First()
                For i = 0 To rowF.Count - 1
                    dr(i) = If(first(rowF(i).FieldName), DBNull.Value)
                Next
                For Each cg In g.GroupBy(Function(r) key(r, colF))
                    For di = 0 To _dataFields.Count - 1
                        Dim df = _dataFields(di)
                        Dim vals = cg.Select(Function(r) r(df.FieldName)).Where(Function(v) v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso IsNumeric(v)).Select(Function(v) CDec(v)).ToList()
                        Dim s As Decimal
                        Select Case df.SummaryType
                            Case PivotSummaryType.Count : s = cg.Count()
                            Case PivotSummaryType.Max : s = If(vals.Count = 0, 0D, vals.Max())
                            Case PivotSummaryType.Min : s = If(vals.Count = 0, 0D, vals.Min())
                            Case PivotSummaryType.Average : s = If(vals.Count = 0, 0D, vals.Average())
                            Case Else : s = vals.Sum()
                        End Select
                        dr(colIndex(cg.Key & ChrW(2) & df.FieldName & ChrW(2) & di)) = s
                    Next
                Next
                t.Rows.Add(dr)
            Next
            _grid.DataSource = Nothing
            _grid.Columns.Clear()
            _grid.AutoGenerateColumns = True
            ' The result is shown in a plain DataGridView, so no field headers for the filter,
            ' row, column or data areas ever appear and the OptionsView header flags have no
            ' effect, unlike DevExpress, where users drag those headers between areas.
            _grid.DataSource = t
            _grid.ColumnHeadersVisible = True
        End Sub

        ' The grid makes its columns when it binds (a pivot on a tab not yet shown binds later): head each
        ' with its field's caption and keep the field for the cell format.
        Private Sub Grid_DataBindingComplete(sender As Object, e As EventArgs)
            Dim t = TryCast(_grid.DataSource, DataTable)
            If t Is Nothing Then Return
            For Each dc As DataColumn In t.Columns
                Dim gc = _grid.Columns(dc.ColumnName)
                If gc Is Nothing Then Continue For
                gc.HeaderText = dc.Caption
                Dim f = TryCast(dc.ExtendedProperties("field"), PivotGridField)
                If f IsNot Nothing Then gc.Width = Math.Max(f.Width, f.MinWidth)
                gc.Tag = f
            Next
        End Sub

        Private Sub Grid_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            Dim f = TryCast(_grid.Columns(e.ColumnIndex).Tag, PivotGridField)
            If f Is Nothing OrElse f.Area <> PivotArea.DataArea OrElse e.Value Is Nothing OrElse IsDBNull(e.Value) Then Return
            If f.CellFormat.FormatString <> "" Then
                e.Value = f.CellFormat.GetDisplayText(e.Value)
                e.FormattingApplied = True
            End If
        End Sub
    End Class
End Namespace
