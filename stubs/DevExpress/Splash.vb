' Stand-in for the DevExpress WinForms controls (DevExpress.XtraSplashScreen, DevExpress.XtraWaitForm,
' DevExpress.Utils.WaitDialogForm): wait forms as a small non-modal window that never blocks.
Imports System.ComponentModel

Namespace DevExpress.XtraWaitForm
    Partial Public Class ProgressPanel
        Inherits Panel
        Private ReadOnly _caption As New Label() With {.Dock = DockStyle.Top, .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold), .Height = 20}
        Private ReadOnly _desc As New Label() With {.Dock = DockStyle.Top, .Height = 20}
        Public Sub New()
            Controls.Add(_desc)
            Controls.Add(_caption)
        End Sub
        Public Property Caption As String
            Get
                Return _caption.Text
            End Get
            Set(value As String)
                _caption.Text = value
            End Set
        End Property
        Public Property Description As String
            Get
                Return _desc.Text
            End Get
            Set(value As String)
                _desc.Text = value
            End Set
        End Property
        Public Property ShowDescription As Boolean = True
        Public Property AnimationToTextDistance As Integer
        Public Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public Property AppearanceCaption As New DevExpress.Utils.AppearanceObject()
        Public Property AppearanceDescription As New DevExpress.Utils.AppearanceObject()
        Public Property WaitAnimationType As Integer
        Public Property LineAnimationElementType As Integer
    End Class

    Partial Public Class WaitForm
        Inherits DevExpress.XtraEditors.XtraForm
        Public Overridable Sub SetCaption(caption As String)
            Text = caption
        End Sub
        Public Overridable Sub SetDescription(description As String)
        End Sub
        Public Overridable Sub ProcessCommand(cmd As [Enum], arg As Object)
        End Sub
    End Class

    Partial Public Class DemoWaitForm
        Inherits WaitForm
        Friend ReadOnly Panel As New ProgressPanel() With {.Dock = DockStyle.Fill}
        Public Sub New()
            FormBorderStyle = FormBorderStyle.FixedSingle
            ControlBox = False
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterScreen
            Size = New Size(260, 80)
            TopMost = True
            Controls.Add(Panel)
        End Sub
        Public Overrides Sub SetCaption(caption As String)
            Panel.Caption = caption
        End Sub
        Public Overrides Sub SetDescription(description As String)
            Panel.Description = description
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraSplashScreen
    Public Enum ParentFormState
        Locked = 0
        Unlocked = 1
    End Enum
    Public Enum SplashFormStartPosition
        [Default] = 0
        Manual = 1
    End Enum

    ' Wait forms shown non-modally on the calling thread; Close when none is shown does nothing.
    Partial Public Class SplashScreenManager
        Inherits Component
        Private Shared _form As DevExpress.XtraWaitForm.WaitForm
        Public Sub New()
        End Sub
        Public Sub New(parent As Form, waitFormType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
            ActiveSplashFormTypeInfo = waitFormType
        End Sub
        Public Property ActiveSplashFormTypeInfo As Object
        Public Property ClosingDelay As Integer
        Public Shared ReadOnly Property [Default] As SplashScreenManager = New SplashScreenManager()
        Public Shared ReadOnly Property IsSplashFormVisible As Boolean
            Get
                Return _form IsNot Nothing
            End Get
        End Property
        Public ReadOnly Property IsSplashFormVisible_ As Boolean
            Get
                Return _form IsNot Nothing
            End Get
        End Property
        Private Shared Sub ShowForm(f As DevExpress.XtraWaitForm.WaitForm)
            CloseForm(False)
            _form = f
            Try
                If Environment.GetEnvironmentVariable("DISPLAY") IsNot Nothing OrElse Environment.OSVersion.Platform = PlatformID.Win32NT Then
                    f.Show()
                    f.Refresh()
                End If
            Catch
            End Try
        End Sub
        Public Shared Sub ShowDefaultWaitForm()
            ShowDefaultWaitForm("Lütfen Bekleyiniz", "Yükleniyor ...")
        End Sub
        Public Shared Sub ShowDefaultWaitForm(caption As String, description As String)
            Dim f As New DevExpress.XtraWaitForm.DemoWaitForm()
            f.SetCaption(caption)
            f.SetDescription(description)
            ShowForm(f)
        End Sub
        Public Shared Sub ShowDefaultWaitForm(parent As Form, useFadeIn As Boolean, useFadeOut As Boolean, caption As String, description As String)
            ShowDefaultWaitForm(caption, description)
        End Sub
        Public Shared Sub ShowSkinSplashScreen(caption As String, description As String)
            ShowDefaultWaitForm(caption, description)
        End Sub
        Public Shared Sub ShowWaitForm(parent As Form, formType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
            ShowForm(If(TryCast(Activator.CreateInstance(formType), DevExpress.XtraWaitForm.WaitForm), New DevExpress.XtraWaitForm.DemoWaitForm()))
        End Sub
        Public Shared Sub ShowForm(parent As Form, formType As Type, useFadeIn As Boolean, useFadeOut As Boolean, throwOnSecond As Boolean)
            ShowWaitForm(parent, formType, useFadeIn, useFadeOut)
        End Sub
        Public Shared Sub ShowForm(formType As Type)
            ShowWaitForm(Nothing, formType, False, False)
        End Sub
        Public Sub ShowWaitForm()
            ShowDefaultWaitForm()
        End Sub
        Public Sub CloseWaitForm()
            CloseForm(False)
        End Sub
        Public Shared Sub CloseDefaultWaitForm()
            CloseForm(False)
        End Sub
        Public Shared Sub CloseForm()
            CloseForm(False)
        End Sub
        Public Shared Sub CloseForm(throwExceptionIfAlreadyClosed As Boolean)
            If _form Is Nothing Then
                If throwExceptionIfAlreadyClosed Then Throw New InvalidOperationException("Splash form has not been displayed.")
                Return
            End If
            Dim f = _form
            _form = Nothing
            Try
                f.Close()
                f.Dispose()
            Catch
            End Try
        End Sub
        Public Shared Sub CloseForm(throwExceptionIfAlreadyClosed As Boolean, closingDelay As Integer, parent As Form)
            CloseForm(throwExceptionIfAlreadyClosed)
        End Sub
        Public Sub SetWaitFormCaption(caption As String)
            If _form IsNot Nothing Then _form.SetCaption(caption)
        End Sub
        Public Sub SetWaitFormDescription(description As String)
            If _form IsNot Nothing Then _form.SetDescription(description)
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils
    Partial Public Class WaitDialogForm
        Inherits DevExpress.XtraWaitForm.DemoWaitForm
        Public Sub New()
            Me.New("Lütfen Bekleyiniz", "")
        End Sub
        Public Sub New(caption As String)
            Me.New(caption, "")
        End Sub
        Public Sub New(caption As String, title As String)
            SetCaption(title)
            SetDescription(caption)
            Try
                Show()
                Refresh()
            Catch
            End Try
        End Sub
        Public Property Caption As String
            Get
                Return Panel.Description
            End Get
            Set(value As String)
                Panel.Description = value
            End Set
        End Property
    End Class
End Namespace

Namespace DevExpress.Utils.VisualEffects
    Public Enum BadgePaintStyle
        [Default] = 0
        Critical = 1
        Information = 2
        Question = 3
        Warning = 4
    End Enum
    Public Enum TargetElementRegion
        [Default] = 0
        Header = 1
        Control = 2
    End Enum
    Partial Public Class BadgeProperties
        Public Property Text As String
        Public Property PaintStyle As Nullable(Of BadgePaintStyle)
        Public Property Location As Nullable(Of ContentAlignment)
        Public Property Offset As Point
    End Class
    Partial Public Class AdornerElement
        Inherits Component
        Public Property TargetElement As Object
        Public Property TargetElementRegion As TargetElementRegion
        Public Property Visible As Boolean = True
    End Class
    ' A badge: its text is put in the target page's tooltip while it is visible.
    Partial Public Class Badge
        Inherits AdornerElement
        Public ReadOnly Property Properties As New BadgeProperties()
    End Class
    Partial Public Class AdornerUIManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Property Owner As Control
        Public ReadOnly Property Elements As New List(Of AdornerElement)
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Sub Hide()
        End Sub
        Public Sub Show()
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils.Menu
    Partial Public Class DXMenuItem
        Public Event Click As EventHandler
        Public Sub New()
        End Sub
        Public Sub New(caption As String)
            Me.Caption = caption
        End Sub
        Public Sub New(caption As String, click As EventHandler)
            Me.Caption = caption
            If click IsNot Nothing Then AddHandler Me.Click, click
        End Sub
        Public Sub New(caption As String, click As EventHandler, image As Image)
            Me.New(caption, click)
            Me.Image = image
        End Sub
        Public Property Caption As String
        Public Property Image As Image
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property BeginGroup As Boolean
        Public Property Tag As Object
        Public Property ImageOptions As New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Public Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class
    Partial Public Class DXMenuCheckItem
        Inherits DXMenuItem
        Public Property Checked As Boolean
    End Class
    Partial Public Class DXSubMenuItem
        Inherits DXMenuItem
        Public ReadOnly Property Items As New List(Of DXMenuItem)
    End Class
    Partial Public Class DXPopupMenu
        Inherits DXSubMenuItem
        ' Shows the items as a context menu at the point.
        Public Sub ShowPopup(c As Control, p As Point)
            Dim m As New ContextMenuStrip()
            For Each it In Items.Where(Function(x) x.Visible)
                If it.BeginGroup AndAlso m.Items.Count > 0 Then m.Items.Add(New ToolStripSeparator())
                Dim cur = it
                Dim t = m.Items.Add(it.Caption, If(it.Image, it.ImageOptions.Image), Sub(s, e) cur.PerformClick())
                t.Enabled = it.Enabled
            Next
            m.Show(c, p)
        End Sub
    End Class
End Namespace
