' Stand-in for the DevExpress WinForms grid controls (DevExpress.XtraGrid.Columns): grid columns with their
' field, caption, visibility/order, width, in-place editor, display format, options and footer summaries.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns

    Partial Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AllowFocus As Boolean = True
        Public Property AllowGroup As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowMerge As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowMove As Boolean = True
        Public Property AllowShowHide As Boolean = True
        Public Property AllowSize As Boolean = True
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowCaption As Boolean = True
        Public Property ShowInCustomizationForm As Boolean = True
    End Class

    Partial Public Class OptionsColumnFilter
        Public Property AllowAutoFilter As Boolean = True
        Public Property AllowFilter As Boolean = True
    End Class

    Partial Public Class GridColumnImageOptions
        Public Property Image As Image
        Public Property Alignment As StringAlignment = StringAlignment.Near
    End Class

    Partial Public Class GridColumn
        Inherits Component

        Friend View As ColumnView
        Private _fieldName As String = ""
        Private _visibleIndex As Integer = -1
        Private _width As Integer = 75
        Private _caption As String = ""
        Private _edit As RepositoryItem

        Public Sub New()
            Summary = New GridColumnSummaryItemCollection(Me)
        End Sub

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property CustomizationCaption As String = ""
        Public Property MinWidth As Integer
        Public Property GroupIndex As Integer = -1
        Public ReadOnly Property DisplayFormat As New FormatInfo()
        Public ReadOnly Property OptionsColumn As New OptionsColumn()
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter()
        Public ReadOnly Property AppearanceCell As New AppearanceObject()
        Public ReadOnly Property AppearanceHeader As New AppearanceObject()
        Public ReadOnly Property ImageOptions As New GridColumnImageOptions()
        Public ReadOnly Property Summary As GridColumnSummaryItemCollection

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = If(value, "")
                Changed()
            End Set
        End Property

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Changed()
            End Set
        End Property

        Public Function GetCaption() As String
            If Not OptionsColumn.ShowCaption Then Return ""
            Return If(_caption <> "", _caption, _fieldName)
        End Function

        Public Property ColumnEdit As RepositoryItem
            Get
                Return _edit
            End Get
            Set(value As RepositoryItem)
                _edit = value
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                Changed()
            End Set
        End Property
        Friend Sub SetWidthCore(w As Integer)
            _width = w
        End Sub

        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = If(value < 0, -1, value)
                Changed()
            End Set
        End Property
        Friend Sub SetVisibleIndexCore(i As Integer)
            _visibleIndex = i
        End Sub

        Public Property Visible As Boolean
            Get
                Return _visibleIndex >= 0
            End Get
            Set(value As Boolean)
                If value = Visible Then Return
                If value Then
                    Dim m = -1
                    If View IsNot Nothing Then
                        For Each c In View.Columns
                            If c IsNot Me Then m = Math.Max(m, c.VisibleIndex)
                        Next
                    End If
                    _visibleIndex = m + 1
                Else
                    _visibleIndex = -1
                End If
                Changed()
            End Set
        End Property

        ' The text a cell of this column shows for a value (editor and display format applied).
        Public Function GetTextCore(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then
                Return If(_edit IsNot Nothing, _edit.GetDisplayText(value), "")
            End If
            If TypeOf _edit Is RepositoryItemLookUpEditBase OrElse TypeOf _edit Is RepositoryItemCheckEdit Then Return _edit.GetDisplayText(value)
            If DisplayFormat.FormatString <> "" Then
                Dim v = value
                If DisplayFormat.FormatType = FormatType.Numeric AndAlso TypeOf v Is String AndAlso IsNumeric(v) Then v = CDec(v)
                Return DisplayFormat.GetDisplayText(v)
            End If
            If _edit IsNot Nothing Then Return _edit.GetDisplayText(value)
            If TypeOf value Is Date Then
                Dim d = CDate(value)
                Return If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString(), d.ToString())
            End If
            Return Convert.ToString(value)
        End Function

        Private Sub Changed()
            If View IsNot Nothing Then View.OnColumnsChanged()
        End Sub

        Public Overrides Function ToString() As String
            Return GetCaption()
        End Function
    End Class

    Partial Public Class GridColumnCollection
        Inherits Collection(Of GridColumn)
        Private ReadOnly _view As ColumnView
        Public Sub New(view As ColumnView)
            _view = view
        End Sub

        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            For Each c In Me
                If String.Equals(c.FieldName, fieldName, StringComparison.Ordinal) Then Return c
            Next
            For Each c In Me
                If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            If item Is Nothing Then Return
            item.View = _view
            MyBase.InsertItem(index, item)
            If _view IsNot Nothing Then _view.OnColumnsChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).View = Nothing
            MyBase.RemoveItem(index)
            If _view IsNot Nothing Then _view.OnColumnsChanged()
        End Sub
        Protected Overrides Sub ClearItems()
            For Each c In Me
                c.View = Nothing
            Next
            MyBase.ClearItems()
            If _view IsNot Nothing Then _view.OnColumnsChanged()
        End Sub

        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                If c IsNot Nothing AndAlso Not Contains(c) Then Add(c)
            Next
        End Sub

        Public Overloads Function Add() As GridColumn
            Dim c As New GridColumn()
            Add(c)
            Return c
        End Function
    End Class
End Namespace
