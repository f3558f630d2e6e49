' Stand-in for the DevExpress WinForms controls (DevExpress.XtraLayout): a layout control that places each
' item's control (with its caption label) at the item's designer location inside a scrolling panel.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils

Namespace DevExpress.XtraLayout.Utils
    Public Structure Padding
        Public Sub New(all As Integer)
            Me.New(all, all, all, all)
        End Sub
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub
        Public Left As Integer
        Public Right As Integer
        Public Top As Integer
        Public Bottom As Integer
    End Structure
    Public Enum LayoutVisibility
        Always = 0
        Never = 1
        OnlyInCustomization = 2
        OnlyInRuntime = 3
    End Enum
End Namespace

Namespace DevExpress.XtraLayout
    Public Enum SizeConstraintsType
        [Default] = 0
        Custom = 2
    End Enum
    Public Enum TextAlignModeItem
        AutoSize = 1
    End Enum
    Public Enum TextLocation
        [Default] = 0
        Left = 1
        Top = 2
        Right = 3
        Bottom = 4
    End Enum

    Partial Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle
    End Class

    Partial Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property Text As String = ""
        Public Property TextSize As Size
        Public Property TextVisible As Boolean = True
        Public Property TextAlignMode As TextAlignModeItem
        Public Property TextToControlDistance As Integer = 5
        Public Property TextLocation As Locations
        Public Property CustomizationFormText As String
        Public Property AllowHotTrack As Boolean = True
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property Padding As New DevExpress.XtraLayout.Utils.Padding(2)
        Public Property Visibility As DevExpress.XtraLayout.Utils.LayoutVisibility
        Public Property AppearanceItemCaption As New AppearanceObject()
        Public Property ImageOptions As New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Public Property Parent As LayoutControlGroup
        Public Property Owner As LayoutControl
        Public Property Tag As Object
        Private _enabled As Boolean = True
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                Dim li = TryCast(Me, LayoutControlItem)
                If li IsNot Nothing AndAlso li.Control IsNot Nothing Then li.Control.Enabled = value
            End Set
        End Property
        Public Property Height As Integer
            Get
                Return Size.Height
            End Get
            Set(value As Integer)
                Size = New Size(Size.Width, value)
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Public Property Control As Control
    End Class

    Partial Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class

    Partial Public Class LayoutItemCollection
        Inherits Collection(Of BaseLayoutItem)
        Public Sub AddRange(items As BaseLayoutItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    Partial Public Class LayoutControlGroup
        Inherits BaseLayoutItem
        Public ReadOnly Property Items As New LayoutItemCollection()
        Public Property GroupBordersVisible As Boolean = True
        Public Property EnableIndentsWithoutBorders As DefaultBoolean
        Public Property ExpandButtonVisible As Boolean
        Public Property GroupStyle As GroupStyle
        Public Property CaptionImageOptions As New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
    End Class

    Partial Public Class TabbedControlGroup
        Inherits BaseLayoutItem
        Public ReadOnly Property TabPages As New LayoutItemCollection()
        Public Property SelectedTabPage As LayoutControlGroup
        Public Property SelectedTabPageIndex As Integer
    End Class

    ' Places controls where the layout items say (inside a scrolling panel).
    Partial Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize
        Private _arranged As Boolean
        Public Sub New()
            AutoScroll = True
        End Sub
        Public Property Root As LayoutControlGroup
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm()
        Public Property OptionsView As New LayoutOptionsView()
        Public Property Appearance As New AppearanceObject()
        Public Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Arrange()
        End Sub
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Arrange()
        End Sub
        Public Sub Arrange()
            ' Layout runs only once, on the first EndInit or control creation that finds a Root.
            ' Later changes to items, sizes or visibility are not reflected, whereas the
            ' DevExpress LayoutControl re-lays out its items whenever they or its own size change.
            If _arranged OrElse Root Is Nothing Then Return
            _arranged = True
            SuspendLayout()
            ' Items keep their designer Location and Size in pixels, and MinSize, MaxSize and
            ' SizeConstraintsType are ignored. The panel scrolls instead, unlike DevExpress, which
            ' stretches and shrinks items to fill the control.
            Place(Root, Me, Point.Empty)
            ResumeLayout()
        End Sub
        Private Sub Place(g As LayoutControlGroup, host As Control, origin As Point)
            Dim inner = origin
            If g.GroupBordersVisible AndAlso g IsNot Root Then
                ' A bordered group becomes a plain WinForms GroupBox, so GroupStyle,
                ' ExpandButtonVisible and caption images have no effect, unlike DevExpress, which
                ' draws the group itself and can collapse it.
                Dim box As New GroupBox() With {.Text = If(g.TextVisible, g.Text, ""), .Location = New Point(origin.X + g.Location.X, origin.Y + g.Location.Y), .Size = g.Size}
                host.Controls.Add(box)
                box.SendToBack()
                For Each it In g.Items
                    PlaceItem(it, box, box.DisplayRectangle.Location, g)
                Next
                Return
            End If
            For Each it In g.Items
                PlaceItem(it, host, inner, g)
            Next
        End Sub
        Private Sub PlaceItem(it As BaseLayoutItem, host As Control, origin As Point, g As LayoutControlGroup)
            it.Owner = Me
            it.Parent = g
            If it.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never OrElse it.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization Then
                Dim c0 = TryCast(it, LayoutControlItem)?.Control
                If c0 IsNot Nothing Then c0.Visible = False
                Return
            End If
            Dim r As New Rectangle(origin.X + it.Location.X, origin.Y + it.Location.Y, it.Size.Width, it.Size.Height)
            If TypeOf it Is LayoutControlGroup Then
                Place(DirectCast(it, LayoutControlGroup), host, origin)
                Return
            End If
            If TypeOf it Is TabbedControlGroup Then
                Dim tg = DirectCast(it, TabbedControlGroup)
                Dim tc As New TabControl() With {.Bounds = r}
                host.Controls.Add(tc)
                For Each pg As LayoutControlGroup In tg.TabPages.OfType(Of LayoutControlGroup)()
                    Dim tp As New TabPage(pg.Text)
                    tc.TabPages.Add(tp)
                    For Each sub1 In pg.Items
                        PlaceItem(sub1, tp, New Point(-pg.Location.X, -pg.Location.Y), pg)
                    Next
                    If pg Is tg.SelectedTabPage Then tc.SelectedTab = tp
                Next
                AddHandler tc.SelectedIndexChanged, Sub(s, e)
                                                        tg.SelectedTabPageIndex = tc.SelectedIndex
                                                        tg.SelectedTabPage = tg.TabPages.OfType(Of LayoutControlGroup)().ElementAtOrDefault(tc.SelectedIndex)
                                                    End Sub
                Return
            End If
            Dim li = TryCast(it, LayoutControlItem)
            If li Is Nothing OrElse li.Control Is Nothing Then Return
            Dim p = li.Padding
            r = New Rectangle(r.X + p.Left, r.Y + p.Top, Math.Max(1, r.Width - p.Left - p.Right), Math.Max(1, r.Height - p.Top - p.Bottom))
            If li.TextVisible AndAlso Not String.IsNullOrEmpty(li.Text) Then
                Dim lbl As New Label() With {.Text = li.Text, .AutoSize = False, .TextAlign = ContentAlignment.MiddleLeft, .Image = li.ImageOptions.Image, .ImageAlign = ContentAlignment.MiddleLeft}
                li.AppearanceItemCaption.ApplyTo(lbl)
                Dim tw = If(li.TextSize.Width > 0, li.TextSize.Width, TextRenderer.MeasureText(li.Text, lbl.Font).Width)
                Dim th = If(li.TextSize.Height > 0, li.TextSize.Height, 16)
                ' Only Top gets its own placement; Default, Left, Right and Bottom all put the
                ' caption to the left of the control, while DevExpress places the text on the side
                ' TextLocation names.
                If li.TextLocation = Locations.Top Then
                    lbl.Bounds = New Rectangle(r.X, r.Y, r.Width, th)
                    r = New Rectangle(r.X, r.Y + th + li.TextToControlDistance, r.Width, Math.Max(1, r.Height - th - li.TextToControlDistance))
                Else
                    lbl.Bounds = New Rectangle(r.X, r.Y, tw, Math.Min(r.Height, Math.Max(th, 20)))
                    r = New Rectangle(r.X + tw + li.TextToControlDistance, r.Y, Math.Max(1, r.Width - tw - li.TextToControlDistance), r.Height)
                End If
                host.Controls.Add(lbl)
            End If
            If li.Control.Parent IsNot host Then host.Controls.Add(li.Control)
            li.Control.Dock = DockStyle.None
            li.Control.Bounds = r
            If Not li.Enabled Then li.Control.Enabled = False
        End Sub
    End Class

    Partial Public Class LayoutOptionsView
    End Class
End Namespace
