' Stand-in for the DevExpress WinForms controls (DevExpress.XtraBars, DevExpress.XtraBars.Ribbon):
' bars drawn as WinForms ToolStrips, items as ToolStrip buttons raising ItemClick, shortcuts through the form's keys.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars
    Public Enum BarItemVisibility
        Always = 0
        Never = 1
        OnlyInRuntime = 3
    End Enum
    Public Enum BarDockStyle
        None = 0
        Left = 1
        Top = 2
        Right = 3
        Bottom = 4
        Standalone = 5
    End Enum
    <Flags>
    Public Enum BarCanDockStyle
        None = 0
        Left = 2
        Top = 4
        Right = 8
        Bottom = 16
        Standalone = 32
        All = 63
    End Enum
    Public Enum BarItemPaintStyle
        Standard = 0
        Caption = 1
        CaptionInMenu = 2
        CaptionGlyph = 3
    End Enum
    <Flags>
    Public Enum BarLinkUserDefines
        None = 0
        Caption = 1
        Glyph = 2
        PaintStyle = 4
        Width = 8
    End Enum
    Public Enum BarButtonStyle
        [Default] = 0
        DropDown = 1
        Check = 2
        CheckDropDown = 3
    End Enum
    Public Enum BarStaticItemSize
        None = 0
        Content = 1
    End Enum

    Partial Public Class BarShortcut
        Public Sub New()
        End Sub
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public Property Key As Keys
        Public ReadOnly Property IsExist As Boolean
            Get
                Return Key <> Keys.None
            End Get
        End Property
        Public Shared ReadOnly Property Empty As BarShortcut
            Get
                Return New BarShortcut()
            End Get
        End Property
    End Class

    Partial Public Class BarItemImageOptions
        Public Property Image As Image
        Public Property LargeImage As Image
    End Class

    Partial Public Class BarItemAppearance
        Public Property Normal As New AppearanceObject()
    End Class

    Partial Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem, link As BarItemLink)
            Me.Item = item
            Me.Link = link
        End Sub
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
    End Class
    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    ' ---------- items ----------
    Partial Public Class BarItem
        Inherits Component
        Public Event ItemClick As ItemClickEventHandler
        ' The ToolStrip items that show this bar item (kept in step with Caption/Enabled/Visibility).
        Friend ReadOnly Views As New List(Of ToolStripItem)
        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visibility As BarItemVisibility = BarItemVisibility.Always
        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property Tag As Object
        Public Property Hint As String
        Public Property SuperTip As SuperToolTip
        Public Property ItemShortcut As BarShortcut = BarShortcut.Empty
        Public Property ShortcutKeyDisplayString As String
        Public Property PaintStyle As BarItemPaintStyle
        Public Property ImageOptions As New BarItemImageOptions()
        Public Property ItemAppearance As New BarItemAppearance()
        Public Property ItemInMenuAppearance As New BarItemAppearance()
        Public Property Appearance As New AppearanceObject()
        Public Property RibbonStyle As DevExpress.XtraBars.Ribbon.RibbonItemStyles
        Public Property Border As Integer
        Public Property Size As Size
        Public Property Alignment As Integer
        Public Property Manager As BarManager
        Public ReadOnly Property Links As New List(Of BarItemLink)
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                For Each v In Views
                    v.Text = value
                Next
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                For Each v In Views
                    v.Enabled = value
                Next
            End Set
        End Property
        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value
                For Each v In Views
                    v.Visible = IsVisible
                Next
            End Set
        End Property
        Public ReadOnly Property IsVisible As Boolean
            Get
                Return _visibility = BarItemVisibility.Always OrElse _visibility = BarItemVisibility.OnlyInRuntime
            End Get
        End Property
        Public Property Glyph As Image
            Get
                Return ImageOptions.Image
            End Get
            Set(value As Image)
                ImageOptions.Image = value
            End Set
        End Property
        ' Does what a click on the item does.
        Public Overridable Sub PerformClick()
            OnClick(If(Links.Count > 0, Links(0), Nothing))
        End Sub
        Protected Friend Overridable Sub OnClick(link As BarItemLink)
            If Not _enabled Then Return
            Dim a As New ItemClickEventArgs(Me, link)
            RaiseEvent ItemClick(Me, a)
            If Manager IsNot Nothing Then Manager.RaiseItemClick(a)
        End Sub
        ' Makes the ToolStrip item for a link (inMenu: inside a drop-down menu).
        Protected Friend Overridable Function CreateView(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Dim t As ToolStripItem
            If inMenu Then t = New ToolStripMenuItem() Else t = New ToolStripButton()
            FillView(t, link, inMenu)
            AddHandler t.Click, Sub(s, e) OnClick(link)
            Return t
        End Function
        Protected Sub FillView(t As ToolStripItem, link As BarItemLink, inMenu As Boolean)
            t.Text = _caption
            t.Name = Name
            t.Image = If(ImageOptions.Image, ImageOptions.LargeImage)
            t.Enabled = _enabled
            t.Visible = IsVisible
            t.Tag = Me
            ' Caption and image both shown (the images here are placeholders, so the caption tells the item).
            t.DisplayStyle = If(t.Image Is Nothing, ToolStripItemDisplayStyle.Text, If(String.IsNullOrEmpty(_caption), ToolStripItemDisplayStyle.Image, ToolStripItemDisplayStyle.ImageAndText))
            If String.IsNullOrEmpty(t.Text) AndAlso t.Image Is Nothing Then t.Text = Name
            Dim tip = If(Hint, If(SuperTip Is Nothing, Nothing, SuperTip.ToString()))
            If Not String.IsNullOrEmpty(tip) Then t.ToolTipText = tip
            If TypeOf t Is ToolStripMenuItem AndAlso ItemShortcut IsNot Nothing AndAlso ItemShortcut.IsExist Then
                DirectCast(t, ToolStripMenuItem).ShortcutKeyDisplayString = New KeysConverter().ConvertToString(ItemShortcut.Key)
            End If
            If Not Views.Contains(t) Then Views.Add(t)
            AddHandler t.Disposed, Sub(s, e) Views.Remove(t)
        End Sub
    End Class

    Partial Public Class BarButtonItem
        Inherits BarItem
        Public Property ButtonStyle As BarButtonStyle
        Public Property DropDownControl As Object
        Public Property AllowAllUp As Boolean
        Public Property GroupIndex As Integer
        Private _down As Boolean
        Public Property Down As Boolean
            Get
                Return _down
            End Get
            Set(value As Boolean)
                _down = value
                For Each v In Views.OfType(Of ToolStripButton)()
                    v.Checked = value
                Next
            End Set
        End Property
        Protected Friend Overrides Sub OnClick(link As BarItemLink)
            ' Clicking a Check or CheckDropDown button here only toggles its own Down, or keeps it
            ' down when it has a GroupIndex and AllowAllUp is off. Unlike DevExpress, where
            ' pressing a button releases the other buttons with the same GroupIndex, this stub
            ' never releases the others.
            If ButtonStyle = BarButtonStyle.Check OrElse ButtonStyle = BarButtonStyle.CheckDropDown Then Down = Not Down OrElse (Not AllowAllUp AndAlso GroupIndex <> 0)
            MyBase.OnClick(link)
        End Sub
        Protected Friend Overrides Function CreateView(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Dim pm = TryCast(DropDownControl, PopupMenu)
            If pm Is Nothing Then Return MyBase.CreateView(link, inMenu)
            Dim t As New ToolStripSplitButton()
            FillView(t, link, inMenu)
            AddHandler t.ButtonClick, Sub(s, e) OnClick(link)
            AddHandler t.DropDownOpening, Sub(s, e)
                                              t.DropDownItems.Clear()
                                              pm.FillItems(t.DropDownItems)
                                          End Sub
            t.DropDownItems.Add("")
            Return t
        End Function
    End Class

    Partial Public Class BarCheckItem
        Inherits BarItem
        Public Event CheckedChanged As ItemClickEventHandler
        Private _checked As Boolean
        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value
                For Each v In Views
                    If TypeOf v Is ToolStripButton Then DirectCast(v, ToolStripButton).Checked = value
                    If TypeOf v Is ToolStripMenuItem Then DirectCast(v, ToolStripMenuItem).Checked = value
                Next
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me, Nothing))
            End Set
        End Property
        Protected Friend Overrides Sub OnClick(link As BarItemLink)
            If Not Enabled Then Return
            Checked = Not Checked
            MyBase.OnClick(link)
        End Sub
        Protected Friend Overrides Function CreateView(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Dim t = MyBase.CreateView(link, inMenu)
            If TypeOf t Is ToolStripButton Then DirectCast(t, ToolStripButton).Checked = _checked
            If TypeOf t Is ToolStripMenuItem Then DirectCast(t, ToolStripMenuItem).Checked = _checked
            Return t
        End Function
    End Class

    Partial Public Class BarStaticItem
        Inherits BarItem
        Public Property AutoSize As BarStaticItemSize
        Protected Friend Overrides Function CreateView(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Dim t As New ToolStripLabel()
            FillView(t, link, inMenu)
            t.DisplayStyle = If(t.Image Is Nothing, ToolStripItemDisplayStyle.Text, ToolStripItemDisplayStyle.ImageAndText)
            AddHandler t.Click, Sub(s, e) OnClick(link)
            Return t
        End Function
    End Class

    Partial Public Class BarHeaderItem
        Inherits BarItem
        Protected Friend Overrides Function CreateView(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Dim t As New ToolStripLabel()
            FillView(t, link, inMenu)
            t.Font = New Font(t.Font, FontStyle.Bold)
            t.DisplayStyle = ToolStripItemDisplayStyle.Text
            Return t
        End Function
    End Class

    Partial Public Class BarSubItem
        Inherits BarItem
        Implements IBarLinks
        Public Event Popup As EventHandler
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
        Public ReadOnly Property LinksPersistInfo As New LinksInfo(ItemLinks)
        Public ReadOnly Property Links_ As BarItemLinkCollection Implements IBarLinks.ItemLinks
            Get
                Return ItemLinks
            End Get
        End Property
        Protected Friend Overrides Function CreateView(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Dim t As ToolStripDropDownItem
            If inMenu Then t = New ToolStripMenuItem() Else t = New ToolStripDropDownButton()
            FillView(t, link, inMenu)
            If Not inMenu AndAlso t.Image IsNot Nothing Then t.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            AddHandler t.DropDownOpening, Sub(s, e)
                                              RaiseEvent Popup(Me, EventArgs.Empty)
                                              t.DropDownItems.Clear()
                                              BarRender.AddLinks(t.DropDownItems, ItemLinks, True)
                                          End Sub
            t.DropDownItems.Add(New ToolStripMenuItem(""))
            Return t
        End Function
    End Class

    ' ---------- links ----------
    Partial Public Class BarItemLink
        Public Sub New(item As BarItem)
            Me.Item = item
            If item IsNot Nothing Then item.Links.Add(Me)
        End Sub
        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Property Visible As Boolean = True
        Public Property UserCaption As String
        Public Property UserPaintStyle As BarItemPaintStyle
        Public Property UserDefine As BarLinkUserDefines
        Public Property Caption As String
            Get
                Return If(UserCaption, Item.Caption)
            End Get
            Set(value As String)
                UserCaption = value
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return Item.Enabled
            End Get
            Set(value As Boolean)
                Item.Enabled = value
            End Set
        End Property
        ''' <summary>
        ''' Focus has an empty body in this stub and does nothing, unlike DevExpress, where
        ''' BarItemLink.Focus moves the focus to the link.
        ''' </summary>
        Public Sub Focus()
        End Sub
    End Class

    Public Interface IBarLinks
        ReadOnly Property ItemLinks As BarItemLinkCollection
    End Interface

    Partial Public Class BarItemLinkCollection
        Inherits NotifyingCollection(Of BarItemLink)
        Public Overloads Function Add(item As BarItem) As BarItemLink
            Dim l As New BarItemLink(item)
            MyBase.Add(l)
            Return l
        End Function
        Public Overloads Function Add(item As BarItem, beginGroup As Boolean) As BarItemLink
            Dim l As New BarItemLink(item) With {.BeginGroup = beginGroup}
            MyBase.Add(l)
            Return l
        End Function
        Public Sub AddRange(items As BarItem())
            For Each i In items
                Add(i)
            Next
        End Sub
        Public Overloads Sub Remove(item As BarItem)
            For i = Count - 1 To 0 Step -1
                If Me(i).Item Is item Then RemoveAt(i)
            Next
        End Sub
    End Class

    Partial Public Class LinkPersistInfo
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.Item = item
            Me.UserDefine = userDefine
            Me.PaintStyle = paintStyle
        End Sub
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, visible As Boolean, mostRecentlyUsed As Boolean, width As Integer, glyph As Image, paintStyle As BarItemPaintStyle)
            Me.Item = item
            Me.UserDefine = userDefine
            If (userDefine And BarLinkUserDefines.Caption) <> 0 Then Me.Caption = caption
            Me.BeginGroup = beginGroup
            Me.Visible = visible
            Me.PaintStyle = paintStyle
        End Sub
        Public Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Property Visible As Boolean = True
        Public Property Caption As String
        Public Property UserDefine As BarLinkUserDefines
        Public Property PaintStyle As BarItemPaintStyle
    End Class

    ' LinksPersistInfo of a bar / sub item / menu: adding infos adds links.
    Partial Public Class LinksInfo
        Inherits Collection(Of LinkPersistInfo)
        Private ReadOnly _links As BarItemLinkCollection
        Public Sub New(links As BarItemLinkCollection)
            _links = links
        End Sub
        Public Sub AddRange(infos As LinkPersistInfo())
            For Each i In infos
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, info As LinkPersistInfo)
            MyBase.InsertItem(index, info)
            If info.Item Is Nothing Then Return
            Dim l = _links.Add(info.Item, info.BeginGroup)
            l.Visible = info.Visible
            l.UserCaption = info.Caption
            l.UserPaintStyle = info.PaintStyle
            l.UserDefine = info.UserDefine
        End Sub
    End Class

    ' Turns links into ToolStrip items.
    Friend Module BarRender
        Public Sub AddLinks(target As ToolStripItemCollection, links As BarItemLinkCollection, inMenu As Boolean)
            For Each l In links
                If l.Item Is Nothing OrElse Not l.Visible Then Continue For
                If l.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator())
                Dim v = l.Item.CreateView(l, inMenu)
                If l.UserCaption IsNot Nothing Then v.Text = l.UserCaption
                target.Add(v)
            Next
        End Sub
    End Module

    ' ---------- bars ----------
    Partial Public Class OptionsBar
        Public Property UseWholeRow As Boolean
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property DrawBorder As Boolean = True
        Public Property MultiLine As Boolean
        Public Property MinHeight As Integer
    End Class

    Partial Public Class Bar
        Implements IBarLinks
        Public Sub New()
            LinksPersistInfo = New LinksInfo(ItemLinks)
            AddHandler ItemLinks.CollectionChanged, Sub(s, e) If Strip IsNot Nothing Then Render()
        End Sub
        Public Property BarName As String = ""
        Public Property Text As String = ""
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public Property FloatLocation As Point
        Public Property StandaloneBarDockControl As StandaloneBarDockControl
        Public Property Manager As BarManager
        Public ReadOnly Property OptionsBar As New OptionsBar()
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
        Public ReadOnly Property LinksPersistInfo As LinksInfo
        Public Property Strip As ToolStrip
        Private _visible As Boolean = True
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Strip IsNot Nothing Then Strip.Visible = value
            End Set
        End Property
        Private ReadOnly Property Links_ As BarItemLinkCollection Implements IBarLinks.ItemLinks
            Get
                Return ItemLinks
            End Get
        End Property
        ' Fills the bar's ToolStrip.
        Public Sub Render()
            If Strip Is Nothing Then
                Dim isMain = Manager IsNot Nothing AndAlso Manager.MainMenu Is Me
                Strip = If(isMain, New MenuStrip(), New ToolStrip())
                Strip.GripStyle = ToolStripGripStyle.Hidden
                Strip.Text = Text
                Strip.Name = BarName
                Strip.Visible = _visible
                Strip.ShowItemToolTips = True
                Strip.CanOverflow = True
                If isMain Then Strip.Stretch = True
            End If
            Strip.Items.Clear()
            BarRender.AddLinks(Strip.Items, ItemLinks, False)
        End Sub
    End Class

    Partial Public Class BarCollection
        Inherits Collection(Of Bar)
        Public Sub AddRange(bars As Bar())
            For Each b In bars
                Add(b)
            Next
        End Sub
    End Class

    Partial Public Class BarItems
        Inherits Collection(Of BarItem)
        Private ReadOnly _manager As BarManager
        Public Sub New(manager As BarManager)
            _manager = manager
        End Sub
        Public Sub AddRange(items As BarItem())
            For Each i In items
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BarItem)
            If item Is Nothing Then Return
            MyBase.InsertItem(index, item)
            item.Manager = _manager
        End Sub
    End Class

    Partial Public Class BarDockControl
        Inherits Panel
        Public Sub New()
            AutoSize = True
            AutoSizeMode = AutoSizeMode.GrowAndShrink
            TabStop = False
        End Sub
        Public Property Manager As BarManager
        Public Property DockStyle As BarDockStyle
    End Class

    Partial Public Class StandaloneBarDockControl
        Inherits BarDockControl
        Public Property IsVertical As Boolean
        Public Property Appearance As New AppearanceObject()
    End Class

    Partial Public Class BarDockControls
        Inherits Collection(Of BarDockControl)
        Public Sub AddRange(items As BarDockControl())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    Partial Public Class BarManager
        Inherits Component
        Implements ISupportInitialize
        Public Event ItemClick As ItemClickEventHandler
        Private _form As Control
        Private _built As Boolean
        Public Sub New()
            Items = New BarItems(Me)
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub
        Public ReadOnly Property Bars As New BarCollection()
        Public ReadOnly Property Items As BarItems
        Public ReadOnly Property DockControls As New BarDockControls()
        Public ReadOnly Property RepositoryItems As New DevExpress.XtraEditors.Repository.RepositoryItemCollection()
        Public Property MainMenu As Bar
        Public Property StatusBar As Bar
        Public Property MaxItemId As Integer
        Public Property DockManager As DevExpress.XtraBars.Docking.DockManager
        Public Property ToolTipController As ToolTipController
        Public Property Form As Control
            Get
                Return _form
            End Get
            Set(value As Control)
                _form = value
                Dim f = TryCast(value, Form)
                If f IsNot Nothing Then
                    f.KeyPreview = True
                    AddHandler f.KeyDown, AddressOf FormKeyDown
                    Dim filter As New ShortcutFilter(Me)
                    Application.AddMessageFilter(filter)
                    AddHandler f.Disposed, Sub(s, e) Application.RemoveMessageFilter(filter)
                    AddHandler f.Load, Sub(s, e) Build()
                End If
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Build()
        End Sub
        Friend Sub RaiseItemClick(a As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, a)
        End Sub
        ' Puts each bar's ToolStrip into its dock control (or the form's top).
        Public Sub Build()
            If _built Then Return
            _built = True
            For Each b In Bars
                If b.Manager Is Nothing Then b.Manager = Me
                b.Render()
                Dim host As Control = Nothing
                If b.DockStyle = BarDockStyle.Standalone AndAlso b.StandaloneBarDockControl IsNot Nothing Then
                    host = b.StandaloneBarDockControl
                Else
                    Dim want = DockStyle.Top
                    Select Case b.DockStyle
                        Case BarDockStyle.Bottom : want = DockStyle.Bottom
                        Case BarDockStyle.Left : want = DockStyle.Left
                        Case BarDockStyle.Right : want = DockStyle.Right
                    End Select
                    host = DockControls.FirstOrDefault(Function(d) d.Dock = want AndAlso Not TypeOf d Is StandaloneBarDockControl)
                    If host Is Nothing AndAlso _form IsNot Nothing Then
                        Dim dc As New BarDockControl() With {.Dock = want, .Manager = Me}
                        DockControls.Add(dc)
                        _form.Controls.Add(dc)
                        host = dc
                    End If
                End If
                If host Is Nothing Then Continue For
                If b.DockStyle = BarDockStyle.Left OrElse b.DockStyle = BarDockStyle.Right OrElse (TypeOf host Is StandaloneBarDockControl AndAlso DirectCast(host, StandaloneBarDockControl).IsVertical) Then
                    b.Strip.Dock = DockStyle.Left
                    b.Strip.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow
                    b.Render() ' Mono stacks the items by the layout they were added under
                Else
                    b.Strip.Dock = DockStyle.Top
                End If
                host.Controls.Add(b.Strip)
                b.Strip.BringToFront()
            Next
        End Sub
        ' Item shortcuts (F2 etc.) fire ItemClick while the form is active.
        Private Sub FormKeyDown(sender As Object, e As KeyEventArgs)
            If e.Handled OrElse e.KeyData = Keys.None Then Return
            If ProcessShortcut(e.KeyData) Then
                e.Handled = True
                e.SuppressKeyPress = True
            End If
        End Sub
        ' Item shortcuts work wherever the focus is on the form, before the focused control (a grid cell
        ' being edited) takes the key. Escape is left to the control first (an editor or a drop-down
        ' cancels with it) and reaches the bar through the form's key preview, as before.
        Private Class ShortcutFilter
            Implements IMessageFilter
            Private ReadOnly _manager As BarManager
            Public Sub New(manager As BarManager)
                _manager = manager
            End Sub
            Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
                If m.Msg <> &H100 AndAlso m.Msg <> &H104 Then Return False ' WM_KEYDOWN, WM_SYSKEYDOWN
                Dim key = CType(m.WParam.ToInt32() And &HFFFF, Keys)
                If key = Keys.Escape Then Return False
                Dim c = Control.FromChildHandle(m.HWnd)
                If c Is Nothing OrElse c.FindForm() IsNot _manager._form Then Return False
                Return _manager.ProcessShortcut(key Or Control.ModifierKeys)
            End Function
        End Class
        Public Function ProcessShortcut(key As Keys) As Boolean
            For Each it In Items.ToList()
                If it.ItemShortcut IsNot Nothing AndAlso it.ItemShortcut.IsExist AndAlso it.ItemShortcut.Key = key AndAlso it.Enabled AndAlso it.IsVisible Then
                    it.PerformClick()
                    Return True
                End If
            Next
            Return False
        End Function
        Public Sub SetPopupContextMenu(c As Control, menu As PopupMenu)
            If c Is Nothing Then Return
            AddHandler c.MouseUp, Sub(s, e)
                                      If e.Button = MouseButtons.Right AndAlso menu IsNot Nothing Then menu.ShowPopup(c.PointToScreen(e.Location))
                                  End Sub
        End Sub
    End Class

    ' ---------- popup menu ----------
    Partial Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize, IBarLinks
        Public Event Popup As EventHandler
        Private _menu As ContextMenuStrip
        Public Sub New()
            LinksPersistInfo = New LinksInfo(ItemLinks)
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub
        Public Property Name As String = ""
        Public Property Ribbon As DevExpress.XtraBars.Ribbon.RibbonControl
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
        Public ReadOnly Property LinksPersistInfo As LinksInfo
        Private ReadOnly Property Links_ As BarItemLinkCollection Implements IBarLinks.ItemLinks
            Get
                Return ItemLinks
            End Get
        End Property
        Friend Sub FillItems(target As ToolStripItemCollection)
            BarRender.AddLinks(target, ItemLinks, True)
        End Sub
        ' Shows the menu at a screen point (does not block).
        Public Sub ShowPopup(p As Point)
            HidePopup()
            _menu = New ContextMenuStrip()
            FillItems(_menu.Items)
            RaiseEvent Popup(Me, EventArgs.Empty)
            _menu.Show(p)
        End Sub
        Public Sub HidePopup()
            If _menu IsNot Nothing Then
                _menu.Close()
                _menu.Dispose()
                _menu = Nothing
            End If
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' Designer-only helper components that do nothing at run time.
    Partial Public Class FormAssistant
        Inherits Component
    End Class
End Namespace

Namespace DevExpress.XtraBars.Ribbon
    <Flags>
    Public Enum RibbonItemStyles
        [Default] = 0
        Large = 1
        SmallWithText = 2
        SmallWithoutText = 4
        All = 7
    End Enum
    Public Enum ShowPageHeadersMode
        [Default] = 0
        Show = 1
        Hide = 2
    End Enum

    Partial Public Class RibbonForm
        Inherits DevExpress.XtraEditors.XtraForm
        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
    End Class

    Partial Public Class RibbonPageGroup
        Implements IBarLinks
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public Property CaptionButtonVisible As DefaultBoolean
        Public Property ImageOptions As New BarItemImageOptions()
        Public Property State As Integer
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
        Private ReadOnly Property Links_ As BarItemLinkCollection Implements IBarLinks.ItemLinks
            Get
                Return ItemLinks
            End Get
        End Property
    End Class

    Partial Public Class RibbonPage
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public Property ImageOptions As New BarItemImageOptions()
        Public ReadOnly Property Groups As New RibbonPageGroupCollection()
    End Class
    Partial Public Class RibbonPageGroupCollection
        Inherits Collection(Of RibbonPageGroup)
        Public Sub AddRange(groups As RibbonPageGroup())
            For Each g In groups
                Add(g)
            Next
        End Sub
    End Class
    Partial Public Class RibbonPageCollection
        Inherits Collection(Of RibbonPage)
        Public Sub AddRange(pages As RibbonPage())
            For Each p In pages
                Add(p)
            Next
        End Sub
    End Class

    Partial Public Class RibbonQuickAccessToolbar
        Public Property ShowCustomizeItem As Boolean = True
    End Class

    Partial Public Class RibbonOptionsCustomizationForm
        Public Property FormIcon As Icon
    End Class

    Partial Public Class RibbonEmptyAreaImageOptions
        Public Property ImagePadding As Padding
        Public Property Image As Image
    End Class

    ' The ribbon shown as a page-tab strip over one ToolStrip of the selected page's groups.
    Partial Public Class RibbonControl
        Inherits Panel
        Implements ISupportInitialize
        Private ReadOnly _manager As New BarManager()
        Private ReadOnly _tabs As New ToolStrip() With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.Top}
        Private ReadOnly _strip As New ToolStrip() With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.Top, .ImageScalingSize = New Size(32, 32), .ShowItemToolTips = True}
        Private _selected As RibbonPage
        Public Event ItemClick As ItemClickEventHandler
        Public Sub New()
            Dock = DockStyle.Top
            AutoSize = True
            AutoSizeMode = AutoSizeMode.GrowAndShrink
            Controls.Add(_strip)
            Controls.Add(_tabs)
            ExpandCollapseItem = New BarButtonItem() With {.Name = "ExpandCollapseItem", .Visibility = BarItemVisibility.Never}
            AddHandler _manager.ItemClick, Sub(s, e) RaiseEvent ItemClick(Me, e)
        End Sub
        Public ReadOnly Property Items As BarItems
            Get
                Return _manager.Items
            End Get
        End Property
        Public ReadOnly Property Pages As New RibbonPageCollection()
        Public ReadOnly Property ExpandCollapseItem As BarButtonItem
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar()
        Public ReadOnly Property OptionsCustomizationForm As New RibbonOptionsCustomizationForm()
        Public ReadOnly Property EmptyAreaImageOptions As New RibbonEmptyAreaImageOptions()
        Public Property MaxItemId As Integer
        Public Property OptionsMenuMinWidth As Integer
        Public Property ShowApplicationButton As DefaultBoolean
        Public Property ShowExpandCollapseButton As DefaultBoolean
        Public Property ShowPageHeadersMode As ShowPageHeadersMode
        Public Property ShowQatLocationSelector As Boolean
        Public Property ShowToolbarCustomizeItem As Boolean
        Public Property StatusBar As RibbonStatusBar
        Public Property ToolTipController As ToolTipController
        Public Property SelectedPage As RibbonPage
            Get
                Return If(_selected, Pages.FirstOrDefault())
            End Get
            Set(value As RibbonPage)
                _selected = value
                Render()
            End Set
        End Property
        Public Sub Render()
            _tabs.Items.Clear()
            Dim cur = SelectedPage
            For Each p In Pages.Where(Function(x) x.Visible)
                Dim page = p
                Dim b As New ToolStripButton(p.Text) With {.Checked = p Is cur}
                AddHandler b.Click, Sub(s, e) SelectedPage = page
                _tabs.Items.Add(b)
            Next
            _tabs.Visible = ShowPageHeadersMode <> ShowPageHeadersMode.Hide AndAlso _tabs.Items.Count > 0
            _strip.Items.Clear()
            If cur Is Nothing Then Return
            For Each g In cur.Groups.Where(Function(x) x.Visible)
                If _strip.Items.Count > 0 Then _strip.Items.Add(New ToolStripSeparator())
                BarRender.AddLinks(_strip.Items, g.ItemLinks, False)
            Next
            For Each v In _strip.Items.OfType(Of ToolStripItem)()
                Dim bi = TryCast(v.Tag, BarItem)
                If bi Is Nothing Then Continue For
                If bi.ImageOptions.LargeImage IsNot Nothing AndAlso (bi.RibbonStyle = RibbonItemStyles.Default OrElse (bi.RibbonStyle And RibbonItemStyles.Large) <> 0) Then
                    v.Image = bi.ImageOptions.LargeImage
                    v.TextImageRelation = TextImageRelation.ImageAboveText
                Else
                    v.ImageScaling = ToolStripItemImageScaling.None
                End If
                If v.Image IsNot Nothing Then v.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            Next
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Render()
            Dim f = FindForm()
            If f IsNot Nothing AndAlso _manager.Form Is Nothing Then _manager.Form = f
        End Sub
        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            Dim f = TryCast(Parent, Form)
            If f IsNot Nothing AndAlso _manager.Form Is Nothing Then _manager.Form = f
        End Sub
        Public Sub SetPopupContextMenu(c As Control, menu As PopupMenu)
            _manager.SetPopupContextMenu(c, menu)
        End Sub
    End Class

    Partial Public Class RibbonStatusBar
        Inherits Panel
        Public Property Ribbon As RibbonControl
    End Class

    ' Backstage view items (kept, not shown).
    Partial Public Class RecentControlItemBase
        Inherits Component
        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property Description As String = ""
        Public Property Tag As Object
        Public Property ImageOptions As New BarItemImageOptions()
        Public Property Visible As Boolean = True
        Public Property Size As Size
    End Class
    Partial Public Class RecentButtonItem
        Inherits RecentControlItemBase
    End Class
    Partial Public Class RecentPinItem
        Inherits RecentControlItemBase
    End Class
    Partial Public Class RecentTabItem
        Inherits RecentControlItemBase
        Public Property TabPanel As RecentStackPanel
    End Class
    Partial Public Class RecentStackPanel
        Inherits RecentControlItemBase
        Public ReadOnly Property Items As New List(Of RecentControlItemBase)
    End Class
End Namespace
