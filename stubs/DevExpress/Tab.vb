' Stand-in for the DevExpress WinForms controls (DevExpress.XtraTab): tab control and pages on WinForms TabControl/TabPage.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraTab
    Partial Public Class PageAppearance
        Public Property Header As New AppearanceObject()
    End Class

    Partial Public Class XtraTabPage
        Inherits TabPage
        Private _visible As Boolean = True
        Friend Owner As XtraTabControl
        Public Property Appearance As New PageAppearance()
        ''' <summary>
        ''' The page image is kept but never shown on the tab, unlike DevExpress, which draws it in
        ''' the tab header.
        ''' </summary>
        Public Property ImageOptions As New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        ' A hidden page is taken off the tab strip and put back at its place when shown.
        Public Property PageVisible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If _visible = value Then Return
                _visible = value
                If Owner IsNot Nothing Then Owner.SyncVisible()
            End Set
        End Property
    End Class

    Partial Public Class XtraTabPageCollection
        Inherits System.Collections.ObjectModel.Collection(Of XtraTabPage)
        Private ReadOnly _owner As XtraTabControl
        Public Sub New(owner As XtraTabControl)
            _owner = owner
        End Sub
        Public Sub AddRange(pages As XtraTabPage())
            For Each p In pages
                Add(p)
            Next
        End Sub
        Public Overloads Function Add(text As String) As XtraTabPage
            Dim p As New XtraTabPage() With {.Text = text}
            Add(p)
            Return p
        End Function
        Protected Overrides Sub InsertItem(index As Integer, item As XtraTabPage)
            MyBase.InsertItem(index, item)
            item.Owner = _owner
            _owner.SyncVisible()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Dim p = Me(index)
            MyBase.RemoveItem(index)
            If _owner.BaseTabs.Contains(p) Then _owner.BaseTabs.Remove(p)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _owner.BaseTabs.Clear()
        End Sub
    End Class

    Partial Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Public Sub New()
            TabPages = New XtraTabPageCollection(Me)
        End Sub
        Public Shadows ReadOnly Property TabPages As XtraTabPageCollection
        Friend ReadOnly Property BaseTabs As TabPageCollection
            Get
                Return MyBase.TabPages
            End Get
        End Property
        ''' <summary>
        ''' Appearance, AppearancePage, LookAndFeel, PaintStyleName and BorderStyle are only stored
        ''' here and the tabs are never drawn with them, unlike DevExpress, where they change how
        ''' the tabs look.
        ''' </summary>
        Public Property AppearancePage As New PageAppearance()
        Public Property Appearance As New AppearanceObject()
        Public Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Public Property PaintStyleName As String
        Public Property BorderStyle As Integer
        Friend Sub SyncVisible()
            Dim want = TabPages.Where(Function(p) p.PageVisible).ToList()
            Dim sel = SelectedTabPage
            SuspendLayout()
            For Each p In MyBase.TabPages.Cast(Of TabPage)().ToList()
                If Not want.Contains(TryCast(p, XtraTabPage)) Then MyBase.TabPages.Remove(p)
            Next
            For i = 0 To want.Count - 1
                Dim idx = MyBase.TabPages.IndexOf(want(i))
                If idx <> i Then
                    If idx >= 0 Then MyBase.TabPages.Remove(want(i))
                    MyBase.TabPages.Insert(i, want(i))
                End If
            Next
            If sel IsNot Nothing AndAlso want.Contains(sel) Then MyBase.SelectedTab = sel
            ResumeLayout()
        End Sub
        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(MyBase.SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                If value IsNot Nothing AndAlso MyBase.TabPages.Contains(value) Then MyBase.SelectedTab = value
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
