' Stand-in for the DevExpress WinForms controls (DevExpress.XtraBars.Docking, DevExpress.XtraBars.Docking2010):
' dock panels as docked WinForms panels with a caption, tabbed containers as TabControls, layout saved to an XML file.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.Xml.Linq
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.ButtonPanel

Namespace DevExpress.XtraBars.Docking2010
    Public Enum ButtonStyle
        PushButton = 0
    End Enum
    Public Interface IButton
        Inherits IBaseButton
    End Interface
    Partial Public Class BaseButtonEventArgs
        Inherits EventArgs
        Public Sub New(button As IBaseButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As IBaseButton
    End Class
    Public Delegate Sub BaseButtonEventHandler(sender As Object, e As BaseButtonEventArgs)
    Partial Public Class ButtonEventArgs
        Inherits BaseButtonEventArgs
        Public Sub New(button As IBaseButton)
            MyBase.New(button)
        End Sub
        Public Shadows ReadOnly Property Button As IButton
            Get
                Return TryCast(MyBase.Button, IButton)
            End Get
        End Property
    End Class
    Public Delegate Sub ButtonEventHandler(sender As Object, e As ButtonEventArgs)

    Partial Public Class WindowsUIButtonImageOptions
        Inherits DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions
    End Class

    Partial Public Class WindowsUIButton
        Inherits BaseButton
        Public Sub New(caption As String, useCaption As Boolean, imageOptions As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions, style As ButtonStyle, toolTip As String, width As Integer, enabled As Boolean, superTip As SuperToolTip, useImage As Boolean, checked As Boolean, visible As Boolean, tag As Object, groupIndex As Integer, useNativeFocus As Boolean)
            MyBase.New(caption, useCaption, imageOptions, style, toolTip, width, enabled, superTip, useImage, checked, visible, tag, groupIndex)
        End Sub
    End Class

    Partial Public Class WindowsUISeparator
        Inherits BaseButton
        Public Sub New()
            IsSeparator = True
        End Sub
        Public Sub New(image As Object, visible As Boolean, groupIndex As Integer)
            Me.New()
            Me.Visible = visible
            Me.GroupIndex = groupIndex
        End Sub
    End Class

    ' A row of buttons; a click raises ButtonClick.
    Partial Public Class WindowsUIButtonPanel
        Inherits FlowLayoutPanel
        Public Event ButtonClick As ButtonEventHandler
        Public Sub New()
            WrapContents = False
            AddHandler Buttons.CollectionChanged, Sub(s, e) Rebuild()
        End Sub
        Public ReadOnly Property Buttons As New BaseButtonCollection()
        Public Property AllowGlyphSkinning As Boolean
        Public Property ContentAlignment As ContentAlignment
        Private Sub Rebuild()
            Controls.Clear()
            For Each b In Buttons
                Dim bb = TryCast(b, BaseButton)
                If bb IsNot Nothing Then Controls.Add(bb.MakeControl(Font, AddressOf PerformClick))
            Next
        End Sub
        Public Sub PerformClick(b As IBaseButton)
            RaiseEvent ButtonClick(Me, New ButtonEventArgs(b))
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Docking
    ''' <summary>
    ''' DevExpress's DockingStyle also has Float, for a panel in its own floating window; this stub
    ''' has no Float member, and any value outside the five shown makes the Dock setter use
    ''' DockStyle.None.
    ''' </summary>
    Public Enum DockingStyle
        Top = 1
        Bottom = 2
        Left = 3
        Right = 4
        Fill = 5
    End Enum
    Public Enum DockVisibility
        Visible = 0
        Hidden = 1
        AutoHide = 2
    End Enum

    Partial Public Class CustomHeaderButtonImageOptions
        Inherits DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions
    End Class

    Partial Public Class CustomHeaderButton
        Inherits BaseButton
        Public Sub New(caption As String, useCaption As Boolean, imageOptions As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions, style As DevExpress.XtraBars.Docking2010.ButtonStyle, toolTip As String, width As Integer, enabled As Boolean, superTip As SuperToolTip, useImage As Boolean, checked As Boolean, visible As Boolean, appearance As AppearanceObject, tag As Object, groupIndex As Integer)
            MyBase.New(caption, useCaption, imageOptions, style, toolTip, width, enabled, superTip, useImage, checked, visible, tag, groupIndex)
        End Sub
    End Class

    Partial Public Class AutoHideContainerEventArgs
        Inherits EventArgs
        Public ReadOnly Property Container As Control
    End Class
    Public Delegate Sub AutoHideContainerEventHandler(sender As Object, e As AutoHideContainerEventArgs)

    Partial Public Class ControlContainer
        Inherits Panel
    End Class

    Partial Public Class DockPanelOptions
        Public Property ShowCloseButton As Boolean = True
    End Class

    Partial Public Class DockPanelImageOptions
        Public Property Image As Image
    End Class

    ' A docked panel with its caption (pin and close buttons) on top; auto-hidden, it shrinks to its caption.
    Partial Public Class DockPanel
        Inherits Panel
        Public Event CustomButtonClick As DevExpress.XtraBars.Docking2010.ButtonEventHandler
        Private ReadOnly _captionBar As New Panel() With {.Dock = Windows.Forms.DockStyle.Top, .Height = 22, .BackColor = SystemColors.ActiveCaption}
        Private ReadOnly _caption As New Label() With {.Dock = Windows.Forms.DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft, .ForeColor = SystemColors.ActiveCaptionText}
        Private ReadOnly _buttons As New FlowLayoutPanel() With {.Dock = Windows.Forms.DockStyle.Right, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .WrapContents = False, .Margin = Padding.Empty}
        Private ReadOnly _close As New Button() With {.Text = "x", .Size = New Size(20, 20), .FlatStyle = FlatStyle.Flat, .Margin = New Padding(1), .Padding = Padding.Empty, .TabStop = False, .Font = DevExpress.XtraEditors.ButtonEdit.ButtonFont}
        Private ReadOnly _pin As New Button() With {.Text = "-", .Size = New Size(20, 20), .FlatStyle = FlatStyle.Flat, .Margin = New Padding(1), .Padding = Padding.Empty, .TabStop = False, .Font = DevExpress.XtraEditors.ButtonEdit.ButtonFont}
        Private _pinnedSize As Size
        Private _dock As DockingStyle = DockingStyle.Left
        Private _visibility As DockVisibility = DockVisibility.Visible
        Private _tabs As TabControl
        Private _page As TabPage
        Private _container As DockPanel
        Private _kids As List(Of DockPanel)
        Public Sub New()
            _captionBar.Controls.Add(_caption)
            _captionBar.Controls.Add(_buttons)
            _buttons.Controls.Add(_pin)
            _buttons.Controls.Add(_close)
            Controls.Add(_captionBar)
            AddHandler _close.Click, Sub(s, e) Close()
            AddHandler _pin.Click, Sub(s, e) Visibility = If(_visibility = DockVisibility.AutoHide, DockVisibility.Visible, DockVisibility.AutoHide)
            AddHandler CustomHeaderButtons.CollectionChanged, Sub(s, e) RebuildButtons()
            MyBase.Dock = Windows.Forms.DockStyle.Left
            Width = 200
        End Sub
        Public ReadOnly Property CustomHeaderButtons As New BaseButtonCollection()
        Public ReadOnly Property Options As New DockPanelOptions()
        Public ReadOnly Property ImageOptions As New DockPanelImageOptions()
        Public Property ID As Guid
        Public Property OriginalSize As Size
        Public Property FloatSize As Size
        Public Property FloatVertical As Boolean
        Public Property Appearance As New AppearanceObject()
        Public Property Manager As DockManager
        Public Property Tabbed As Boolean
        Public Property ActiveChild As DockPanel
        Public ReadOnly Property ControlContainer As ControlContainer
            Get
                Return Controls.OfType(Of ControlContainer)().FirstOrDefault()
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return ChildPanels().Count
            End Get
        End Property
        Public Function ChildPanels() As List(Of DockPanel)
            Dim l = Controls.OfType(Of DockPanel)().ToList()
            If _tabs IsNot Nothing Then l.AddRange(_tabs.TabPages.Cast(Of TabPage)().SelectMany(Function(p) p.Controls.OfType(Of DockPanel)()))
            Return l
        End Function
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                If _caption IsNot Nothing Then _caption.Text = value
                Dim tp = TryCast(Parent, TabPage)
                If tp IsNot Nothing Then tp.Text = value
            End Set
        End Property
        Public Shadows Property Dock As DockingStyle
            Get
                Return _dock
            End Get
            Set(value As DockingStyle)
                _dock = value
                Select Case value
                    Case DockingStyle.Top : MyBase.Dock = Windows.Forms.DockStyle.Top
                    Case DockingStyle.Bottom : MyBase.Dock = Windows.Forms.DockStyle.Bottom
                    Case DockingStyle.Left : MyBase.Dock = Windows.Forms.DockStyle.Left
                    Case DockingStyle.Right : MyBase.Dock = Windows.Forms.DockStyle.Right
                    Case DockingStyle.Fill : MyBase.Dock = Windows.Forms.DockStyle.Fill
                    Case Else : MyBase.Dock = Windows.Forms.DockStyle.None
                End Select
            End Set
        End Property
        Public Property Visibility As DockVisibility
            Get
                Return _visibility
            End Get
            Set(value As DockVisibility)
                If _visibility = value Then Return
                Dim pinnedBack = _visibility = DockVisibility.AutoHide
                If pinnedBack Then Size = _pinnedSize
                _visibility = value
                MyBase.Visible = value <> DockVisibility.Hidden
                _pin.Text = If(value = DockVisibility.AutoHide, "+", "-")
                ' When auto-hidden, the panel only shrinks in place to its caption strip and keeps
                ' its spot in the layout. DevExpress instead moves an auto-hidden panel into an
                ' auto-hide container on the form's edge, where it slides out when the pointer
                ' rests on its tab.
                If value = DockVisibility.AutoHide Then
                    _pinnedSize = Size
                    If Dock = DockingStyle.Top OrElse Dock = DockingStyle.Bottom Then Height = _captionBar.Height Else Width = _buttons.Width
                End If
                If _container IsNot Nothing Then _container.SyncChildren()
                If pinnedBack AndAlso Manager IsNot Nothing Then Manager.OnDestroyAutoHideContainer()
            End Set
        End Property
        Public Overloads Sub Show()
            Visibility = DockVisibility.Visible
        End Sub
        Public Sub Close()
            Visibility = DockVisibility.Hidden
        End Sub
        Private Sub RebuildButtons()
            For Each c In _buttons.Controls.Cast(Of Control)().Where(Function(x) x IsNot _close AndAlso x IsNot _pin).ToList()
                _buttons.Controls.Remove(c)
            Next
            For Each b In CustomHeaderButtons
                Dim bb = TryCast(b, BaseButton)
                If bb Is Nothing Then Continue For
                Dim c = bb.MakeControl(Font, Sub(x) RaiseEvent CustomButtonClick(Me, New DevExpress.XtraBars.Docking2010.ButtonEventArgs(x)))
                c.Height = 20
                _buttons.Controls.Add(c)
                _buttons.Controls.SetChildIndex(c, 0)
            Next
        End Sub
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is ControlContainer Then e.Control.Dock = Windows.Forms.DockStyle.Fill
            If _captionBar IsNot Nothing AndAlso e.Control IsNot _captionBar Then
                e.Control.BringToFront()
            End If
        End Sub
        ' A container of panels: tabbed ones go on a TabControl, others share the space.
        Friend Sub ArrangeChildren()
            Dim kids = Controls.OfType(Of DockPanel)().ToList()
            If kids.Count = 0 Then Return
            _kids = kids
            _captionBar.Visible = False
            For Each k In kids
                k._container = Me
            Next
            If Tabbed Then
                _tabs = New TabControl() With {.Dock = Windows.Forms.DockStyle.Fill, .Alignment = TabAlignment.Bottom}
                For Each k In kids
                    Controls.Remove(k)
                    k._page = New TabPage(k.Text)
                    k.Dock = DockingStyle.Fill
                    k._captionBar.Visible = False
                    k._page.Controls.Add(k)
                Next
                Controls.Add(_tabs)
                _tabs.BringToFront()
                SyncChildren()
                If ActiveChild IsNot Nothing AndAlso ActiveChild._page IsNot Nothing AndAlso _tabs.TabPages.Contains(ActiveChild._page) Then _tabs.SelectedTab = ActiveChild._page
            Else
                Dim vertical = Dock = DockingStyle.Left OrElse Dock = DockingStyle.Right
                Dim share = Math.Max(50, If(vertical, Height, Width) \ kids.Count)
                For i = 0 To kids.Count - 1
                    Dim k = kids(i)
                    If i = kids.Count - 1 Then
                        k.Dock = DockingStyle.Fill
                    Else
                        k.Dock = If(vertical, DockingStyle.Top, DockingStyle.Left)
                        If vertical Then k.Height = share Else k.Width = share
                    End If
                    k.BringToFront()
                Next
            End If
            SyncChildren()
            For Each k In kids
                k.ArrangeChildren()
            Next
        End Sub
        ' Shows the visible children (as tabs when tabbed); the container hides when none is visible.
        Friend Sub SyncChildren()
            If _kids Is Nothing Then Return
            If _tabs IsNot Nothing Then
                Dim want = _kids.Where(Function(k) k._visibility <> DockVisibility.Hidden).Select(Function(k) k._page).ToList()
                For Each tp In _tabs.TabPages.Cast(Of TabPage)().ToList()
                    If Not want.Contains(tp) Then _tabs.TabPages.Remove(tp)
                Next
                For i = 0 To want.Count - 1
                    If Not _tabs.TabPages.Contains(want(i)) Then _tabs.TabPages.Insert(Math.Min(i, _tabs.TabPages.Count), want(i))
                Next
                For Each k In _kids
                    If k._page IsNot Nothing Then k._page.Text = k.Text
                    If k._visibility <> DockVisibility.Hidden Then k.Visible = True
                Next
            End If
            Dim any = _kids.Any(Function(k) k._visibility <> DockVisibility.Hidden)
            If _visibility <> DockVisibility.Hidden Then MyBase.Visible = any
        End Sub
    End Class

    Partial Public Class DockPanelCollection
        Inherits Collection(Of DockPanel)
        Public Sub AddRange(panels As DockPanel())
            For Each p In panels
                Add(p)
            Next
        End Sub
    End Class

    Partial Public Class DockingOptions
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowCaptionImage As Boolean
    End Class

    Partial Public Class DockManager
        Inherits Component
        Implements ISupportInitialize
        Public Event DestroyAutoHideContainer As AutoHideContainerEventHandler
        Private _arranged As Boolean
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Property Form As Control
        Public Property MenuManager As Object
        Public Property DockingOptions As New DockingOptions()
        Public Property Style As Integer
        Public ReadOnly Property RootPanels As New DockPanelCollection()
        Public ReadOnly Property TopZIndexControls As New List(Of String)
        Public ReadOnly Property Panels As DockPanelCollection
            Get
                Dim all As New DockPanelCollection()
                Dim walk As Action(Of DockPanel) = Nothing
                walk = Sub(p)
                           all.Add(p)
                           For Each c In p.ChildPanels()
                               walk(c)
                           Next
                       End Sub
                For Each r In RootPanels
                    walk(r)
                Next
                Return all
            End Get
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Arrange()
        End Sub
        Private Sub Arrange()
            If _arranged Then Return
            _arranged = True
            For Each p In RootPanels
                p.Manager = Me
                p.ArrangeChildren()
                ' The form lays out its last-placed control first: a panel filling the rest goes after the edge panels.
                If p.Dock = DockingStyle.Fill Then p.BringToFront()
            Next
            For Each p In Panels
                p.Manager = Me
                ' Turning off DockingOptions.ShowCloseButton or a panel's Options.ShowCloseButton
                ' has no effect here: the loop finds the caption panel but changes nothing, so the
                ' close button stays. In DevExpress either option set to False hides the panel's
                ' close button.
                If Not DockingOptions.ShowCloseButton OrElse Not p.Options.ShowCloseButton Then
                    Dim b = p.Controls.OfType(Of Panel)().FirstOrDefault()
                End If
            Next
        End Sub
        ' An auto-hidden panel pinned back destroys its auto-hide container.
        Friend Sub OnDestroyAutoHideContainer()
            ' The event arguments here have Container left as Nothing, while DevExpress passes the
            ' auto-hide container being destroyed.
            RaiseEvent DestroyAutoHideContainer(Me, New AutoHideContainerEventArgs())
        End Sub
        ' Writes each panel's dock, size and visibility to an XML file.
        Public Sub SaveLayoutToXml(path As String)
            ' Only each panel's name, dock, visibility, width and height go into the file.
            ' DevExpress saves its full layout, including floating, tabbed and parent panels, in a
            ' form that RestoreLayoutFromXml reads back, and this stub has no restore method.
            Dim doc As New XElement("DockLayout",
                Panels.Select(Function(p) New XElement("Panel",
                    New XAttribute("Name", p.Name),
                    New XAttribute("Dock", p.Dock.ToString()),
                    New XAttribute("Visibility", p.Visibility.ToString()),
                    New XAttribute("Width", p.Width),
                    New XAttribute("Height", p.Height))))
            Dim dir = IO.Path.GetDirectoryName(IO.Path.GetFullPath(path))
            If Not IO.Directory.Exists(dir) Then IO.Directory.CreateDirectory(dir)
            doc.Save(path)
        End Sub
    End Class
End Namespace
