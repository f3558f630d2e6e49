' Stand-in for the DevExpress WinForms grid controls (DevExpress.XtraGrid.Views.Grid, .BandedGrid, .Grid.ViewInfo):
' GridView options and appearances, row style / indicator / popup-menu events, hit info, banded views.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid.Drawing
    Partial Public Class IndicatorObjectInfoArgs
        Public Property IsRowIndicator As Boolean = True
        Public Property DisplayText As String = ""
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    ''' <summary>
    ''' This stub has no CellSelect value, unlike DevExpress, whose grid also offers cell-block
    ''' selection besides RowSelect and CheckBoxRowSelect.
    ''' </summary>
    Public Enum GridMultiSelectMode
        RowSelect = 0
        CheckBoxRowSelect = 2
    End Enum
    Public Enum NewItemRowPosition
        None = 0
        Top = 1
        Bottom = 2
    End Enum
    ''' <summary>
    ''' This stub offers no VisibleAlways mode, unlike DevExpress, where group footers can also be
    ''' shown for collapsed groups.
    ''' </summary>
    Public Enum GroupFooterShowMode
        Hidden = 0
        VisibleIfExpanded = 1
    End Enum
    ''' <summary>
    ''' This stub has no RowFocus style, unlike DevExpress, which offers it besides CellFocus and
    ''' RowFullFocus.
    ''' </summary>
    Public Enum DrawFocusRectStyle
        None = 0
        CellFocus = 1
        RowFullFocus = 3
    End Enum

    Partial Public Class GridOptionsView
        Friend Changed As Action
        Private _showGroupPanel As Boolean = True
        ''' <summary>
        ''' Only ShowGroupPanel calls back for a refresh in this stub, so setting ShowFooter,
        ''' ShowIndicator or any other option below does not redraw the grid, unlike DevExpress,
        ''' which updates the view when these options change.
        ''' </summary>
        Public Property ShowGroupPanel As Boolean
            Get
                Return _showGroupPanel
            End Get
            Set(value As Boolean)
                _showGroupPanel = value
                Changed?.Invoke()
            End Set
        End Property
        Public Property ShowFooter As Boolean
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowIndicator As Boolean = True
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowDetailButtons As Boolean = True
        Public Property RowAutoHeight As Boolean
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property ColumnHeaderAutoHeight As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowVerticalLines As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowHorizontalLines As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowErrorPanel As DefaultBoolean = DefaultBoolean.Default
        Public Property NewItemRowPosition As NewItemRowPosition = NewItemRowPosition.None
        Public Property GroupFooterShowMode As GroupFooterShowMode = GroupFooterShowMode.VisibleIfExpanded
    End Class

    Partial Public Class GridOptionsSelection
        Public Property MultiSelect As Boolean
        Public Property MultiSelectMode As GridMultiSelectMode = GridMultiSelectMode.RowSelect
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceFocusedRow As Boolean = True
    End Class

    Partial Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AllowAddRows As DefaultBoolean = DefaultBoolean.Default
    End Class

    Partial Public Class GridOptionsCustomization
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowSort As Boolean = True
    End Class

    Partial Public Class GridOptionsEditForm
        Public Property PopupEditFormWidth As Integer
    End Class

    Partial Public Class GridOptionsFind
        Public Property AllowFindPanel As Boolean = True
    End Class

    Partial Public Class GridOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableFooterMenu As Boolean = True
        Public Property EnableGroupPanelMenu As Boolean = True
    End Class

    Partial Public Class GridOptionsNavigation
        Public Property EnterMoveNextColumn As Boolean
    End Class

    Partial Public Class GridViewAppearances
        Public ReadOnly Property Empty As New AppearanceObject()
        Public ReadOnly Property EvenRow As New AppearanceObject()
        Public ReadOnly Property FooterPanel As New AppearanceObject()
        Public ReadOnly Property HeaderPanel As New AppearanceObject()
        Public ReadOnly Property Row As New AppearanceObject()
        Public ReadOnly Property BandPanel As New AppearanceObject()
    End Class

    Partial Public Class RowStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, appearance As AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As AppearanceObject
    End Class

    Partial Public Class RowIndicatorCustomDrawEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Info As New DevExpress.XtraGrid.Drawing.IndicatorObjectInfoArgs()
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public Property Handled As Boolean
        Public Property Graphics As Graphics
    End Class

    Partial Public Class PopupMenuShowingEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' The stub gives no way to set HitInfo or Point, so handlers always see Nothing and an
        ''' empty point here, unlike DevExpress, which fills both from the location where the menu
        ''' was called.
        ''' </summary>
        Public ReadOnly Property HitInfo As GridHitInfo
        Public ReadOnly Property Point As Point
        Public Property Allow As Boolean = True
        Public Property Menu As Object
    End Class

    Partial Public Class GridView
        Inherits ColumnView

        Public Event RowStyle As EventHandler(Of RowStyleEventArgs)
        Public Event CustomDrawRowIndicator As EventHandler(Of RowIndicatorCustomDrawEventArgs)
        Public Sub New()
            OptionsView.Changed = Sub() GridControl?.RefreshDisplayLater()
        End Sub

        Public ReadOnly Property OptionsView As New GridOptionsView()
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection()
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior()
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization()
        Public ReadOnly Property OptionsEditForm As New GridOptionsEditForm()
        Public ReadOnly Property OptionsFind As New GridOptionsFind()
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu()
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation()
        Public ReadOnly Property Appearance As New GridViewAppearances()
        Public Property ColumnPanelRowHeight As Integer = -1
        Public Property RowHeight As Integer = -1
        Public Property IndicatorWidth As Integer = -1
        Public Property DetailHeight As Integer = 350
        Public Property FocusRectStyle As DrawFocusRectStyle = DrawFocusRectStyle.CellFocus
        ''' <summary>
        ''' The find text is only stored in this stub and never filters rows, unlike DevExpress,
        ''' whose find panel hides rows that do not match it.
        ''' </summary>
        Public Property FindFilterText As String = ""

        Friend Overrides ReadOnly Property OptionsSelectionMultiSelect As Boolean
            Get
                Return OptionsSelection.MultiSelect
            End Get
        End Property
        Friend Overrides ReadOnly Property ShowsCheckSelector As Boolean
            Get
                Return OptionsSelection.MultiSelect AndAlso OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
            End Get
        End Property
        Friend Overrides ReadOnly Property Editable As Boolean
            Get
                Return OptionsBehavior.Editable AndAlso Not OptionsBehavior.ReadOnly
            End Get
        End Property
        Friend Overrides Function AllowSortColumn(c As GridColumn) As Boolean
            Return OptionsCustomization.AllowSort AndAlso MyBase.AllowSortColumn(c)
        End Function

        Public Sub ClearFindFilter()
            FindFilterText = ""
        End Sub

        ' The look of a cell: view row appearance, then RowStyle and RowCellStyle handlers.
        Friend Function GetRowAppearance(rowHandle As Integer, column As GridColumn, value As Object) As AppearanceObject
            Dim a As New AppearanceObject()
            a.Assign(Appearance.Row)
            If OptionsView.EnableAppearanceEvenRow AndAlso rowHandle Mod 2 = 1 AndAlso Not Appearance.EvenRow.BackColor.IsEmpty Then a.BackColor = Appearance.EvenRow.BackColor
            RaiseEvent RowStyle(Me, New RowStyleEventArgs(rowHandle, a))
            If column IsNot Nothing Then
                If Not column.AppearanceCell.BackColor.IsEmpty Then a.BackColor = column.AppearanceCell.BackColor
                If Not column.AppearanceCell.ForeColor.IsEmpty Then a.ForeColor = column.AppearanceCell.ForeColor
            End If
            Return a
        End Function

        Friend Function RaiseIndicator(rowHandle As Integer) As RowIndicatorCustomDrawEventArgs
            Dim a As New RowIndicatorCustomDrawEventArgs(rowHandle)
            RaiseEvent CustomDrawRowIndicator(Me, a)
            Return a
        End Function

        ' What lies under a point of the grid control.
        Public Function CalcHitInfo(pt As Point) As GridHitInfo
            Dim hi As New GridHitInfo() With {.HitPoint = pt, .RowHandle = GridControl.InvalidRowHandle, .HitTest = GridHitTest.None}
            If GridControl Is Nothing OrElse Not GridControl.IsHandleCreated Then Return hi
            Dim g = GridControl.Grid
            Dim p = g.PointToClient(GridControl.PointToScreen(pt))
            Dim t = g.HitTest(p.X, p.Y)
            Select Case t.Type
                Case DataGridViewHitTestType.Cell
                    hi.RowHandle = t.RowIndex
                    hi.Column = TryCast(g.Columns(t.ColumnIndex).Tag, GridColumn)
                    hi.HitTest = GridHitTest.RowCell
                Case DataGridViewHitTestType.RowHeader
                    hi.RowHandle = t.RowIndex
                    hi.HitTest = GridHitTest.RowIndicator
                Case DataGridViewHitTestType.ColumnHeader
                    If t.ColumnIndex >= 0 Then hi.Column = TryCast(g.Columns(t.ColumnIndex).Tag, GridColumn)
                    hi.HitTest = GridHitTest.Column
                Case DataGridViewHitTestType.None
                    hi.HitTest = GridHitTest.EmptyRow
            End Select
            If hi.RowHandle >= DataRowCount Then hi.RowHandle = GridControl.InvalidRowHandle
            Return hi
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
    Public Enum GridHitTest
        None = 0
        RowCell = 1
        Row = 2
        RowIndicator = 3
        Column = 4
        EmptyRow = 6
    End Enum

    Partial Public Class GridHitInfo
        Public Property HitTest As GridHitTest
        Public Property RowHandle As Integer = DevExpress.XtraGrid.GridControl.InvalidRowHandle
        Public Property Column As GridColumn
        Public Property HitPoint As Point
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.BandedGrid

    Partial Public Class BandedGridColumn
        Inherits GridColumn
        Public Property OwnerBand As GridBand
        Public Property RowIndex As Integer
    End Class

    Partial Public Class GridBandColumnCollection
        Inherits Collection(Of BandedGridColumn)
        Private ReadOnly _band As GridBand
        Public Sub New(band As GridBand)
            _band = band
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BandedGridColumn)
            If item Is Nothing Then Return
            item.OwnerBand = _band
            MyBase.InsertItem(index, item)
        End Sub
        Public Sub AddRange(cols As BandedGridColumn())
            For Each c In cols
                If c IsNot Nothing Then Add(c)
            Next
        End Sub
    End Class

    Partial Public Class GridBand
        Inherits Component
        Public Sub New()
            Columns = New GridBandColumnCollection(Me)
        End Sub
        Public Property Caption As String = ""
        Public Property Name As String = ""
        Public Property VisibleIndex As Integer
        Public Property Visible As Boolean = True
        Public Property Width As Integer
        Public Property AutoFillDown As Boolean
        Public Property RowCount As Integer = 1
        Public Property Tag As Object
        Public ReadOnly Property Columns As GridBandColumnCollection
        Public ReadOnly Property Children As New GridBandCollection()
    End Class

    Partial Public Class GridBandCollection
        Inherits Collection(Of GridBand)
        Public Sub AddRange(bands As GridBand())
            For Each b In bands
                If b IsNot Nothing AndAlso Not Contains(b) Then Add(b)
            Next
        End Sub
    End Class

    Partial Public Class BandedGridView
        Inherits DevExpress.XtraGrid.Views.Grid.GridView
        Public ReadOnly Property Bands As New GridBandCollection()
        Public Property BandPanelRowHeight As Integer = -1

        ' Shown columns: bands in their order, each band's visible columns in their order.
        Public Overrides Function GetVisibleColumns() As List(Of GridColumn)
            Dim all = MyBase.GetVisibleColumns()
            If Bands.Count = 0 Then Return all
            Dim res As New List(Of GridColumn)
            For Each b In Bands.Where(Function(x) x.Visible).OrderBy(Function(x) x.VisibleIndex)
                AddBand(b, all, res)
            Next
            Return res
        End Function
        Private Sub AddBand(b As GridBand, all As List(Of GridColumn), res As List(Of GridColumn))
            For Each c In all.Where(Function(x) b.Columns.Contains(TryCast(x, BandedGridColumn)))
                If Not res.Contains(c) Then res.Add(c)
            Next
            For Each ch In b.Children.Where(Function(x) x.Visible).OrderBy(Function(x) x.VisibleIndex)
                AddBand(ch, all, res)
            Next
        End Sub
    End Class
End Namespace
