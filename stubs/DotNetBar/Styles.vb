' Stand-in for the DevComponents DotNetBar controls: enums and plain style/settings objects.
' The designer files set these properties; the stand-in stores them and mostly ignores them.

Namespace DevComponents.DotNetBar

    Public Enum eCornerType
        Square
        Rounded
    End Enum

    Public Enum eDotNetBarStyle
        ''' <summary>
        ''' Only two visual styles exist in this stub. The library's eDotNetBarStyle has many more
        ''' members.
        ''' </summary>
        Office2007 = 4
        StyleManagerControlled = 8
    End Enum

    Public Enum eColorSchemePart
        None
        PanelBackground
        PanelBackground2
        PanelText
        PanelBorder
        BarBackground
        BarBackground2
        BarDockedBorder
    End Enum

    Public Enum eStyleBorderType
        None
        Solid
    End Enum

    Public Enum eStyleTextAlignment
        Near
        Center
    End Enum

    Public Enum eButtonColor
        BlueWithBackground
        OrangeWithBackground
    End Enum

    Public Enum eShortcut
        None
        AltDown
    End Enum

    Public Enum eOrientation
        Horizontal
        Vertical
    End Enum

    Public Enum eTabLayoutType
        FixedWithNavigationBox
    End Enum

    Public Enum eBorderType
        None
        SingleLine
    End Enum

    <Flags()> Public Enum eBorderSide
        None = 0
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
    End Enum

    Public Enum eButtonStyle
        [Default]
        ImageAndText
    End Enum

    ''' <summary>Visual style settings (accepted, not drawn).</summary>
    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property CornerType As eCornerType
        Public Property CornerDiameter As Integer
        Public Property BackColor As Color = Color.Empty
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTopWidth As Integer
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property BorderTopColorSchemePart As eColorSchemePart
        Public Property TextColorSchemePart As eColorSchemePart
        Public Property TextAlignment As eStyleTextAlignment
        Public Property TextLineAlignment As eStyleTextAlignment
    End Class

    ''' <summary>A colour holder (Style.BackColor1.Color etc.).</summary>
    Public Class StyleColor
        Public Property Color As Color = Color.Empty
    End Class

    ''' <summary>Style of a TabControlPanel (accepted, not drawn).</summary>
    Public Class TabPanelStyle
        Public ReadOnly Property BackColor1 As New StyleColor
        Public ReadOnly Property BackColor2 As New StyleColor
        Public ReadOnly Property BorderColor As New StyleColor
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide
        Public Property GradientAngle As Integer
    End Class

    ''' <summary>Settings of a small button inside an input control (TextBoxX.ButtonCustom, DateTimeInput.ButtonClear ...).</summary>
    Public Class InputButtonSettings
        Friend Changed As Action
        Private _visible As Boolean, _image As Image
        ''' <summary>
        ''' Shortcut is only stored: unlike Visible and Image, it calls no Changed handler, and
        ''' nothing here presses the button when that key is pressed. In the library, the shortcut
        ''' key triggers the button.
        ''' </summary>
        Public Property Shortcut As eShortcut
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property
    End Class

    ''' <summary>The small button drawn inside an input control (a Button's padding leaves no room for text there).</summary>
    Friend Class InputButton
        Inherits Control

        Public Sub New(text As String)
            Me.Text = text
            Visible = False
            Dock = DockStyle.Right
            Width = 20
            Cursor = Cursors.Default
            BackColor = SystemColors.Control
            ForeColor = SystemColors.ControlText
            SetStyle(ControlStyles.Selectable, False)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Image As Image

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r = ClientRectangle
            If Image IsNot Nothing Then e.Graphics.DrawImage(Image, (Width - Image.Width) \ 2, (Height - Image.Height) \ 2)
            TextRenderer.DrawText(e.Graphics, Text, Font, r, If(Enabled, ForeColor, SystemColors.GrayText),
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPadding)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
        End Sub
    End Class

End Namespace

Namespace DevComponents.Editors

    ''' <summary>An entry of a combo box; shows its Text.</summary>
    Public Class ComboItem
        Public Property Text As String = ""
        Public Property Tag As Object
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

End Namespace
