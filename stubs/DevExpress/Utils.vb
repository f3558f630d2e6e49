' Stand-in for the DevExpress WinForms controls (DevExpress.Utils, DevExpress.Data, DevExpress.LookAndFeel):
' appearance settings kept as values, tool tips, shortcuts and the shared enums.
Imports System.ComponentModel

Namespace DevExpress.Utils
    ' A collection that raises CollectionChanged when an item is added or removed, so its owner redraws.
    Public Class NotifyingCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)
        Public Event CollectionChanged As EventHandler
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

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
        [Error] = 3
        Hand = 5
        Information = 6
        Question = 7
        Warning = 8
    End Enum
    Public Enum GroupElementLocation
        [Default] = 0
        AfterText = 2
    End Enum
    Public Enum GroupStyle
        [Default] = 0
        Standard = 1
        Light = 2
        Title = 3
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
        Public Property Image As Image
        ''' <summary>
        ''' Options and Image are not copied here, unlike DevExpress, where Assign copies all
        ''' settings of the source, its Use flags included.
        ''' </summary>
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
    End Class

    Partial Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    Partial Public Class KeyShortcut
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
    End Class
    Partial Public Class ToolTipItem
        Inherits BaseToolTipItem
    End Class
    Partial Public Class ToolTipTitleItem
        Inherits BaseToolTipItem
    End Class

    Partial Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of BaseToolTipItem)
        Public Overrides Function ToString() As String
            Return String.Join(Environment.NewLine, Items.Select(Function(i) i.Text).Where(Function(t) Not String.IsNullOrEmpty(t)))
        End Function
    End Class

    Partial Public Class ToolTipController
        Inherits Component
        Private ReadOnly _tip As New ToolTip()
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Appearance is kept but never passed to the ToolTip, so tips show in the system style,
        ''' unlike DevExpress, which paints them with it.
        ''' </summary>
        Public Property Appearance As New AppearanceObject()
        Public Sub SetToolTip(c As Control, text As String)
            _tip.SetToolTip(c, text)
        End Sub
        Public Shared ReadOnly Property DefaultController As New ToolTipController()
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
                ' The Format provider is never passed, so the current culture formats the value,
                ' unlike DevExpress, which formats with Format.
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
    ''' <summary>
    ''' DevExpress also has Descending, and this stub has only None and Ascending.
    ''' </summary>
    Public Enum ColumnSortOrder
        None = 0
        Ascending = 1
    End Enum
End Namespace

Namespace DevExpress.LookAndFeel
    ''' <summary>
    ''' UltraFlat (1) and Style3D (2) of DevExpress are missing here.
    ''' </summary>
    Public Enum LookAndFeelStyle
        Flat = 0
        Office2003 = 3
        Skin = 4
    End Enum
    Partial Public Class UserLookAndFeel
        ''' <summary>
        ''' SkinName and Style are only stored and nothing is painted with them, unlike DevExpress,
        ''' where they pick the skin.
        ''' </summary>
        Public Property SkinName As String = ""
        Public Property Style As LookAndFeelStyle
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property UseWindowsXPTheme As Boolean
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel()
    End Class
    Partial Public Class DXSkinColors
        Partial Public Class ForeColors
            ''' <summary>
            ''' These colours are fixed here, while in DevExpress they come from the active skin.
            ''' </summary>
            Public Shared ReadOnly Property Question As Color = Color.RoyalBlue
            Public Shared ReadOnly Property WindowText As Color = SystemColors.WindowText
            Public Shared ReadOnly Property Warning As Color = Color.DarkOrange
            Public Shared ReadOnly Property Critical As Color = Color.Red
            Public Shared ReadOnly Property Information As Color = Color.SteelBlue
        End Class
    End Class
End Namespace
