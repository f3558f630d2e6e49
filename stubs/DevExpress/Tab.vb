' Stand-in for the DevExpress WinForms controls (DevExpress.XtraTab): tab control and pages on WinForms TabControl/TabPage.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraTab
    Public Enum TabHeaderLocation
        Top = 0
        Left = 1
        Bottom = 2
        Right = 3
    End Enum
    Public Enum ClosePageButtonShowMode
        [Default] = 0
        InAllTabPageHeaders = 1
        InActiveTabPageHeader = 2
    End Enum

    Partial Public Class PageAppearance
        Public Property Header As New AppearanceObject()
        Public Property HeaderActive As New AppearanceObject()
        Public Property HeaderDisabled As New AppearanceObject()
        Public Property HeaderHotTracked As New AppearanceObject()
        Public Property PageClient As New AppearanceObject()
    End Class

    Partial Public Class TabPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            Me.PrevPage = prevPage
            Me.Page = page
        End Sub
        Public ReadOnly Property PrevPage As XtraTabPage
        Public ReadOnly Property Page As XtraTabPage
    End Class
    Public Delegate Sub TabPageChangedEventHandler(sender As Object, e As TabPageChangedEventArgs)
    Partial Public Class TabPageChangingEventArgs
        Inherits TabPageChangedEventArgs
        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            MyBase.New(prevPage, page)
        End Sub
        Public Property Cancel As Boolean
    End Class
    Public Delegate Sub TabPageChangingEventHandler(sender As Object, e As TabPageChangingEventArgs)

    Partial Public Class XtraTabPage
        Inherits TabPage
        Private _visible As Boolean = True
        Friend Owner As XtraTabControl
        Public Property Appearance As New PageAppearance()
        Public Property ImageOptions As New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Public Property Tooltip As String
        Public Property ShowCloseButton As DefaultBoolean
        Public Property TabPageWidth As Integer
        Public Property PageEnabled As Boolean
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property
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
        Public Event SelectedPageChanged As TabPageChangedEventHandler
        Public Event SelectedPageChanging As TabPageChangingEventHandler
        Public Event CloseButtonClick As EventHandler
        Private _last As XtraTabPage
        Public Sub New()
            TabPages = New XtraTabPageCollection(Me)
        End Sub
        Public Shadows ReadOnly Property TabPages As XtraTabPageCollection
        Friend ReadOnly Property BaseTabs As TabPageCollection
            Get
                Return MyBase.TabPages
            End Get
        End Property
        Public Property AppearancePage As New PageAppearance()
        Public Property Appearance As New AppearanceObject()
        Public Property HeaderLocation As TabHeaderLocation
        Public Property HeaderAutoFill As DefaultBoolean
        Public Property ClosePageButtonShowMode As ClosePageButtonShowMode
        Public Property ShowTabHeader As DefaultBoolean
        Public Property MultiLine As DefaultBoolean
        Public Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Public Property PaintStyleName As String
        Public Property BorderStyle As Integer
        Public Property BorderStylePage As Integer
        Public Property TabPageWidth As Integer
        Public Property Images As Object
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
        Public Property SelectedTabPageIndex As Integer
            Get
                Dim p = SelectedTabPage
                Return If(p Is Nothing, -1, TabPages.IndexOf(p))
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < TabPages.Count Then SelectedTabPage = TabPages(value)
            End Set
        End Property
        Protected Overrides Sub OnSelecting(e As TabControlCancelEventArgs)
            MyBase.OnSelecting(e)
            Dim a As New TabPageChangingEventArgs(_last, TryCast(e.TabPage, XtraTabPage))
            RaiseEvent SelectedPageChanging(Me, a)
            If a.Cancel Then e.Cancel = True
        End Sub
        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            Dim cur = SelectedTabPage
            If cur Is _last Then Return
            Dim prev = _last
            _last = cur
            RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(prev, cur))
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _last = SelectedTabPage
        End Sub
    End Class
End Namespace
