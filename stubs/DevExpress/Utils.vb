' Stand-in for the DevExpress WinForms controls (DevExpress.Utils, DevExpress.Data, DevExpress.LookAndFeel):
' appearance settings kept as values, tool tips, shortcuts and the shared enums.
Imports System.ComponentModel

Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum
    Public Enum HorzAlignment
        [Default] = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum
    Public Enum VertAlignment
        [Default] = 0
        Top = 1
        Center = 2
        Bottom = 3
    End Enum
    Public Enum WordWrap
        [Default] = 0
        Wrap = 1
        NoWrap = 2
    End Enum
    Public Enum Trimming
        [Default] = 0
        None = 1
        Character = 2
        Word = 3
        EllipsisCharacter = 4
        EllipsisWord = 5
        EllipsisPath = 6
    End Enum
    Public Enum FormatType
        None = 0
        Numeric = 1
        DateTime = 2
        Custom = 3
    End Enum
    Public Enum ToolTipAnchor
        [Default] = 0
        BarItemLink = 1
        [Object] = 2
        Cursor = 3
    End Enum
    Public Enum ToolTipIconType
        None = 0
        Application = 1
        Asterisk = 2
        [Error] = 3
        Exclamation = 4
        Hand = 5
        Information = 6
        Question = 7
        Warning = 8
        WindLogo = 9
    End Enum
    Public Enum GroupElementLocation
        [Default] = 0
        BeforeText = 1
        AfterText = 2
    End Enum
    Public Enum GroupStyle
        [Default] = 0
        Standard = 1
        Light = 2
        Title = 3
        Inherited = 4
        Card = 5
    End Enum
    Public Enum Locations
        [Default] = 0
        Left = 1
        Top = 2
        Right = 3
        Bottom = 4
    End Enum

    Partial Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
        Public Property Trimming As Trimming
        Public ReadOnly Property StringFormat As StringFormat
            Get
                Dim f As New StringFormat()
                Select Case HAlignment
                    Case HorzAlignment.Center : f.Alignment = StringAlignment.Center
                    Case HorzAlignment.Far : f.Alignment = StringAlignment.Far
                End Select
                Select Case VAlignment
                    Case VertAlignment.Top : f.LineAlignment = StringAlignment.Near
                    Case VertAlignment.Bottom : f.LineAlignment = StringAlignment.Far
                    Case Else : f.LineAlignment = StringAlignment.Center
                End Select
                Return f
            End Get
        End Property
    End Class

    Partial Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseImage As Boolean
    End Class

    Partial Public Class AppearanceObject
        Public Event Changed As EventHandler
        Private _backColor As Color = Color.Empty
        Private _foreColor As Color = Color.Empty
        Private _font As Font
        Public ReadOnly Property Options As New AppearanceOptions()
        Public ReadOnly Property TextOptions As New TextOptions()
        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                Options.UseBackColor = True
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value
                Options.UseForeColor = True
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Font As Font
            Get
                Return If(_font, Control.DefaultFont)
            End Get
            Set(value As Font)
                _font = value
                Options.UseFont = True
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property BackColor2 As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property GradientMode As Drawing2D.LinearGradientMode
        Public Property Image As Image
        Public Sub Reset()
            _backColor = Color.Empty
            _foreColor = Color.Empty
            _font = Nothing
        End Sub
        Public Sub Assign(source As AppearanceObject)
            If source Is Nothing Then Return
            _backColor = source._backColor
            _foreColor = source._foreColor
            _font = source._font
            BackColor2 = source.BackColor2
            BorderColor = source.BorderColor
            TextOptions.HAlignment = source.TextOptions.HAlignment
            TextOptions.VAlignment = source.TextOptions.VAlignment
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        ' Puts the set colours and font on a WinForms control.
        Public Sub ApplyTo(c As Control)
            If c Is Nothing Then Return
            Try
                If Not _backColor.IsEmpty Then c.BackColor = _backColor
            Catch ex As ArgumentException
                ' transparent colour on a control that does not take it
            End Try
            If Not _foreColor.IsEmpty AndAlso _foreColor.A = 255 Then c.ForeColor = _foreColor
            If _font IsNot Nothing Then c.Font = _font
        End Sub
        Public Sub FillRectangle(cache As Object, r As Rectangle)
        End Sub
    End Class

    Partial Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    Partial Public Class AppearanceDefault
        Inherits AppearanceObject
    End Class

    Partial Public Class KeyShortcut
        Public Sub New()
        End Sub
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public Property Key As Keys
        Public Shared ReadOnly Property Empty As KeyShortcut
            Get
                Return New KeyShortcut(Keys.None)
            End Get
        End Property
        Public ReadOnly Property IsExist As Boolean
            Get
                Return Key <> Keys.None
            End Get
        End Property
    End Class

    Partial Public Class BaseToolTipItem
        Public Property Text As String
        Public Property Appearance As New AppearanceObject()
        Public Property ImageOptions As New ToolTipItemImageOptions()
        Public Property LeftIndent As Integer
        Public Property Icon As Icon
        Public Property Image As Image
    End Class
    Partial Public Class ToolTipItemImageOptions
        Public Property Image As Image
        Public Property ImageIndex As Integer = -1
        Public Property Images As Object
        Public Property SvgImage As Object
    End Class
    Partial Public Class ToolTipItem
        Inherits BaseToolTipItem
    End Class
    Partial Public Class ToolTipTitleItem
        Inherits BaseToolTipItem
    End Class
    Partial Public Class ToolTipSeparatorItem
        Inherits BaseToolTipItem
    End Class

    Partial Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of BaseToolTipItem)
        Public Property FixedTooltipWidth As Boolean
        Public Property MaxWidth As Integer
        Public Property AllowHtmlText As DefaultBoolean
        Public Overrides Function ToString() As String
            Return String.Join(Environment.NewLine, Items.Select(Function(i) i.Text).Where(Function(t) Not String.IsNullOrEmpty(t)))
        End Function
    End Class

    Partial Public Class ToolTipControllerShowEventArgs
        Inherits EventArgs
        Public Property ToolTip As String
        Public Property Title As String
        Public Property SuperTip As SuperToolTip
        Public Property ToolTipType As Integer
    End Class

    Partial Public Class ToolTipController
        Inherits Component
        Private ReadOnly _tip As New ToolTip()
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Property AllowHtmlText As Boolean
        Public Property Rounded As Boolean
        Public Property ShowBeak As Boolean
        Public Property ToolTipType As Integer
        Public Property Appearance As New AppearanceObject()
        Public Property AppearanceTitle As New AppearanceObject()
        Public Property InitialDelay As Integer
        Public Property AutoPopDelay As Integer
        Public Sub SetToolTip(c As Control, text As String)
            _tip.SetToolTip(c, text)
        End Sub
        Public Sub SetSuperTip(c As Control, tip As SuperToolTip)
            _tip.SetToolTip(c, If(tip Is Nothing, Nothing, tip.ToString()))
        End Sub
        Public Sub HideHint()
            _tip.RemoveAll()
        End Sub
        Public Shared ReadOnly Property DefaultController As New ToolTipController()
    End Class

    Partial Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public ReadOnly Property Images As New List(Of Image)
        Public Property ImageSize As New Size(16, 16)
        Public Property ImageStream As Object
        Public Sub AddImage(img As Image)
            Images.Add(img)
        End Sub
        Public Sub AddImage(img As Image, name As String)
            Images.Add(img)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class DXMouseEventArgs
        Inherits MouseEventArgs
        Public Sub New(buttons As MouseButtons, clicks As Integer, x As Integer, y As Integer, delta As Integer)
            MyBase.New(buttons, clicks, x, y, delta)
        End Sub
        Public Property Handled As Boolean
        Public Shared Function GetMouseArgs(e As EventArgs) As DXMouseEventArgs
            Dim m = TryCast(e, DXMouseEventArgs)
            If m IsNot Nothing Then Return m
            Dim me2 = TryCast(e, MouseEventArgs)
            If me2 IsNot Nothing Then Return New DXMouseEventArgs(me2.Button, me2.Clicks, me2.X, me2.Y, me2.Delta)
            Dim p = Control.MousePosition
            Return New DXMouseEventArgs(Control.MouseButtons, 1, p.X, p.Y, 0)
        End Function
    End Class

    Partial Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
        Public Property Format As IFormatProvider
        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If FormatString <> "" AndAlso TypeOf value Is IFormattable Then
                Dim fs = FormatString
                If fs.Contains("{") Then Return String.Format(fs, value)
                Return DirectCast(value, IFormattable).ToString(fs, Nothing)
            End If
            Return value.ToString()
        End Function
    End Class
End Namespace

Namespace DevExpress.Data
    Public Enum SummaryItemType
        Sum = 0
        Min = 1
        Max = 2
        Count = 3
        Average = 4
        Custom = 5
        None = 6
    End Enum
    Public Enum ColumnSortOrder
        None = 0
        Ascending = 1
        Descending = 2
    End Enum
    Public Enum UnboundColumnType
        Bound = 0
        [Integer] = 1
        [Decimal] = 2
        DateTime = 3
        [String] = 4
        [Boolean] = 5
        [Object] = 6
    End Enum
End Namespace

Namespace DevExpress.LookAndFeel
    Public Enum LookAndFeelStyle
        Flat = 0
        UltraFlat = 1
        Style3D = 2
        Office2003 = 3
        Skin = 4
    End Enum
    Partial Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property Style As LookAndFeelStyle
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property UseWindowsXPTheme As Boolean
        Public Sub SetSkinStyle(name As String)
            SkinName = name
        End Sub
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel()
    End Class
    Partial Public Class DefaultLookAndFeel
        Inherits System.ComponentModel.Component
        Public Sub New()
        End Sub
        Public Sub New(container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub
        Public ReadOnly Property LookAndFeel As UserLookAndFeel = UserLookAndFeel.Default
    End Class
    Partial Public Class DXSkinColors
        Partial Public Class ForeColors
            Public Shared ReadOnly Property Question As Color = Color.RoyalBlue
            Public Shared ReadOnly Property WindowText As Color = SystemColors.WindowText
            Public Shared ReadOnly Property Warning As Color = Color.DarkOrange
            Public Shared ReadOnly Property Critical As Color = Color.Red
            Public Shared ReadOnly Property Information As Color = Color.SteelBlue
            Public Shared ReadOnly Property DisabledText As Color = SystemColors.GrayText
        End Class
        Partial Public Class FillColors
            Public Shared ReadOnly Property Question As Color = Color.RoyalBlue
            Public Shared ReadOnly Property Warning As Color = Color.DarkOrange
            Public Shared ReadOnly Property Critical As Color = Color.Red
        End Class
    End Class
End Namespace
