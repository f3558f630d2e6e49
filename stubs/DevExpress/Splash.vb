' Stand-in for the DevExpress WinForms controls (DevExpress.XtraSplashScreen, DevExpress.XtraWaitForm, DevExpress.Utils.VisualEffects): wait forms as a small non-modal window that never blocks; a badge's text beside its tab page's caption.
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
        Public Property Appearance As New DevExpress.Utils.AppearanceObject()
    End Class

    Partial Public Class WaitForm
        Inherits DevExpress.XtraEditors.XtraForm
        Public Overridable Sub SetCaption(caption As String)
            Text = caption
        End Sub
        Public Overridable Sub SetDescription(description As String)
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
    ' Wait forms shown non-modally on the calling thread; Close when none is shown does nothing.
    Partial Public Class SplashScreenManager
        Inherits Component
        Private Shared _form As DevExpress.XtraWaitForm.WaitForm
        Private Shared Sub ShowForm(f As DevExpress.XtraWaitForm.WaitForm)
            CloseForm(False)
            _form = f
            Try
                ' Outside Windows, the form is shown only when a DISPLAY variable is set.
                ' Otherwise it is only stored so that a later close can dispose it. Any exception
                ' from showing it is swallowed.
                If Environment.GetEnvironmentVariable("DISPLAY") IsNot Nothing OrElse Environment.OSVersion.Platform = PlatformID.Win32NT Then
                    f.Show()
                    f.Refresh()
                End If
            Catch
            End Try
        End Sub
        Public Shared Sub ShowDefaultWaitForm(caption As String, description As String)
            Dim f As New DevExpress.XtraWaitForm.DemoWaitForm()
            f.SetCaption(caption)
            f.SetDescription(description)
            ShowForm(f)
        End Sub
        Public Shared Sub ShowSkinSplashScreen(caption As String, description As String)
            ShowDefaultWaitForm(caption, description)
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
        Friend Changed As Action
        Private _text As String
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Changed?.Invoke()
            End Set
        End Property
        Public Property PaintStyle As Nullable(Of BadgePaintStyle)
        Public Property Location As Nullable(Of ContentAlignment)
    End Class
    Partial Public Class AdornerElement
        Inherits Component
        Public Property TargetElement As Object
        Public Property TargetElementRegion As TargetElementRegion
        Private _visible As Boolean = True
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                OnChanged()
            End Set
        End Property
        Protected Overridable Sub OnChanged()
        End Sub
    End Class
    ' A badge: while it is visible its text follows the target page's caption, in brackets.
    Partial Public Class Badge
        Inherits AdornerElement
        Private _shown As String = ""
        Public Sub New()
            Properties.Changed = AddressOf OnChanged
        End Sub
        Public ReadOnly Property Properties As New BadgeProperties()
        Protected Overrides Sub OnChanged()
            Dim page = TryCast(TargetElement, TabPage)
            ' A badge whose target is not a WinForms TabPage shows nothing in this stub, unlike
            ' DevExpress, which paints badges over other controls too. Changing TargetElement
            ' alone does not refresh the caption here.
            If page Is Nothing Then Return
            Dim caption = page.Text
            If _shown <> "" AndAlso caption.EndsWith(_shown) Then caption = caption.Substring(0, caption.Length - _shown.Length)
            _shown = If(Visible AndAlso Properties.Text <> "", " (" & Properties.Text & ")", "")
            page.Text = caption & _shown
        End Sub
    End Class
    Partial Public Class AdornerUIManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Property Owner As Control
        Public ReadOnly Property Elements As New List(Of AdornerElement)
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        ''' <summary>
        ''' Show has an empty body in this stub. Badges update their page captions through their own
        ''' setters, unlike DevExpress, where this call displays the adorners.
        ''' </summary>
        Public Sub Show()
        End Sub
    End Class
End Namespace
