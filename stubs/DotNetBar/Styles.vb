' Stand-in for DevComponents DotNetBar (not available here): the enums, style and colour objects,
' shape descriptors, SuperTooltip and StyleManager that the designers set. Styles are plain
' properties; PanelEx and the item views read the few that change what is shown.

Namespace DevComponents.DotNetBar

    Public Enum eDotNetBarStyle
        Office
        OfficeXP
        VS2005
        Office2010
        Metro
        StyleManagerControlled
    End Enum

    Public Enum eButtonColor
        Office2007WithBackground
        BlueWithBackground
        OrangeWithBackground
    End Enum

    Public Enum eCornerType
        Square
        Rounded
    End Enum

    <Flags()>
    Public Enum eBorderSide
        None = 0
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
    End Enum

    Public Enum eBorderType
        None
        SingleLine
        BottomLine
        RaisedInner
        Shadow
    End Enum

    Public Enum eButtonStyle
        [Default]
        ImageAndText
    End Enum

    Public Enum eColorSchemePart
        None
        BarBackground
        BarBackground2
        ItemPressedBackground2
        ItemText
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
        TabTextLightControl
    End Enum

    Public Enum eExplorerBarStockStyle
        Custom
    End Enum

    Public Enum eHotTrackingStyle
        [Default]
        Color
    End Enum

    Public Enum eImagePosition
        Left
        Top
    End Enum

    Public Enum eOrientation
        Horizontal
        Vertical
    End Enum

    Public Enum ePopupAnimation
        SystemDefault
    End Enum

    ' Each value is the key combination it stands for (Keys.Control Or Keys.F ...).
    Public Enum eShortcut
        CtrlA = Keys.Control Or Keys.A
        CtrlE = Keys.Control Or Keys.E
        CtrlF = Keys.Control Or Keys.F
        CtrlH = Keys.Control Or Keys.H
        CtrlM = Keys.Control Or Keys.M
        CtrlShiftF = Keys.Control Or Keys.Shift Or Keys.F
    End Enum

    Public Enum eSliderLabelPosition
        Left
        Right
    End Enum

    Public Enum eStyle
        Office2010Silver
    End Enum

    Public Enum eStyleBorderType
        None
        Solid
    End Enum

    Public Enum eTabCloseButtonPosition
        Left
        Right
    End Enum

    Public Enum eTabLayoutType
        FitContainer
        FixedWithNavigationBox
    End Enum

    Public Enum eTabStripAlignment
        Top
        Bottom
        Left
    End Enum

    Public Enum eTabStripStyle
        Metro
        OneNote
    End Enum

    Public Enum eTooltipColor
        [Default]
        Yellow
    End Enum

    Public Enum eBackgroundImagePosition
        Stretch
        Center
        Tile
        MiddleRight
        BottomRight
    End Enum

    Public Enum eCheckBoxStyle
        CheckBox
        RadioButton
    End Enum

    ' A colour that may come from the colour scheme (ColorSchemePart) or be set directly (Color).
    Public Class ColorEx
        Public Property Color As Color = Color.Empty
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    ' Style of PanelEx, ExpandablePanel and the tab panels.
    Public Class ItemStyle
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public Property BackgroundImage As Image
        Public Property BackgroundImagePosition As eBackgroundImagePosition
        Public Property Border As eBorderType
        Public ReadOnly Property BorderColor As New ColorEx
        Public Property BorderSide As eBorderSide = eBorderSide.Left Or eBorderSide.Right Or eBorderSide.Top Or eBorderSide.Bottom
        Public Property CornerDiameter As Integer
        Public Property CornerType As eCornerType
        Public Property Font As Font
        Public ReadOnly Property ForeColor As New ColorEx
        Public Property GradientAngle As Integer
    End Class

    ' Style of borders and backgrounds (BackgroundStyle, Border, BackStyle, TitleStyle, TileStyle).
    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property BackColorGradientAngle As Integer
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottomColor As Color = Color.Empty
        Public Property BorderLeftColor As Color = Color.Empty
        Public Property BorderRightColor As Color = Color.Empty
        Public Property BorderTopColor As Color = Color.Empty
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderTopWidth As Integer
        Public Property CornerDiameter As Integer
        Public Property CornerType As eCornerType
        Public Property CornerTypeBottomLeft As eCornerType
        Public Property CornerTypeBottomRight As eCornerType
        Public Property CornerTypeTopLeft As eCornerType
        Public Property CornerTypeTopRight As eCornerType
        Public Property Font As Font
        Public Property TextColor As Color = Color.Empty
        Public Property TextShadowColor As Color = Color.Empty
        Public Property TextShadowOffset As Point
    End Class

    ' Colours of ExplorerBar.
    Public Class ColorScheme
        Public Property BarBackground As Color
        Public Property BarBackground2 As Color
        Public Property BarCaptionBackground As Color
        Public Property BarCaptionBackground2 As Color
        Public Property BarCaptionInactiveBackground As Color
        Public Property BarCaptionInactiveBackground2 As Color
        Public Property BarDockedBorder As Color
        Public Property BarFloatingBorder As Color
        Public Property BarPopupBackground As Color
        Public Property BarPopupBorder As Color
        Public Property BarStripeColor As Color
        Public Property CustomizeBackground As Color
        Public Property CustomizeBackground2 As Color
        Public Property CustomizeText As Color
        Public Property DockSiteBackColor As Color
        Public Property DockSiteBackColor2 As Color
        Public Property ExplorerBarBackground As Color
        Public Property ExplorerBarBackground2 As Color
        Public Property ItemBackground As Color
        Public Property ItemCheckedBackground As Color
        Public Property ItemCheckedBackground2 As Color
        Public Property ItemCheckedBorder As Color
        Public Property ItemCheckedText As Color
        Public Property ItemDesignTimeBorder As Color
        Public Property ItemDisabledBackground As Color
        Public Property ItemDisabledText As Color
        Public Property ItemExpandedBackground As Color
        Public Property ItemExpandedBackground2 As Color
        Public Property ItemExpandedBorder As Color
        Public Property ItemExpandedText As Color
        Public Property ItemHotBackground As Color
        Public Property ItemHotBackground2 As Color
        Public Property ItemHotBorder As Color
        Public Property ItemHotText As Color
        Public Property ItemPressedBackground As Color
        Public Property ItemPressedBackground2 As Color
        Public Property ItemPressedBorder As Color
        Public Property ItemPressedText As Color
        Public Property ItemSeparator As Color
        Public Property ItemSeparatorShade As Color
        Public Property ItemText As Color
        Public Property MenuBackground As Color
        Public Property MenuBarBackground As Color
        Public Property MenuSide As Color
        Public Property MenuSide2 As Color
        Public Property MenuUnusedSide As Color
        Public Property MenuUnusedSide2 As Color
        Public Property PanelBackground As Color
        Public Property PanelBackground2 As Color
        Public Property PanelBorder As Color
    End Class

    ' Colours of TabControl.
    Public Class TabColorScheme
        Public Property TabBackground As Color
        Public Property TabBackground2 As Color
        Public Property TabBorder As Color
        Public Property TabItemBackground As Color
        Public Property TabItemBackground2 As Color
        Public ReadOnly Property TabItemBackgroundColorBlend As New List(Of BackgroundColorBlend)
        Public Property TabItemBorder As Color
        Public Property TabItemBorderDark As Color
        Public Property TabItemBorderLight As Color
        Public Property TabItemHotBackground As Color
        Public Property TabItemHotBackground2 As Color
        Public ReadOnly Property TabItemHotBackgroundColorBlend As New List(Of BackgroundColorBlend)
        Public Property TabItemHotBorder As Color
        Public Property TabItemHotBorderDark As Color
        Public Property TabItemHotBorderLight As Color
        Public Property TabItemHotText As Color
        Public Property TabItemSelectedBackground As Color
        Public Property TabItemSelectedBackground2 As Color
        Public ReadOnly Property TabItemSelectedBackgroundColorBlend As New List(Of BackgroundColorBlend)
        Public Property TabItemSelectedBorder As Color
        Public Property TabItemSelectedBorderDark As Color
        Public Property TabItemSelectedBorderLight As Color
        Public Property TabItemSelectedText As Color
        Public Property TabItemSeparator As Color
        Public Property TabItemSeparatorShade As Color
        Public Property TabItemText As Color
        Public Property TabPanelBackground As Color
        Public Property TabPanelBackground2 As Color
        Public Property TabPanelBorder As Color
    End Class

    Public Class BackgroundColorBlend
        Public Property Color As Color
        Public Property Position As Single

        Public Sub New(color As Color, position As Single)
            Me.Color = color
            Me.Position = position
        End Sub
    End Class

    Public MustInherit Class ShapeDescriptor
    End Class

    Public Class RoundRectangleShapeDescriptor
        Inherits ShapeDescriptor
    End Class

    Public Class EllipticalShapeDescriptor
        Inherits ShapeDescriptor
    End Class

    Public Class SuperTooltipInfo
        Public Property HeaderText As String
        Public Property FooterText As String
        Public Property BodyText As String
        Public Property BodyImage As Image
        Public Property FooterImage As Image
        Public Property Color As eTooltipColor

        Public Sub New(headerText As String, footerText As String, bodyText As String, bodyImage As Image, footerImage As Image, color As eTooltipColor)
            Me.HeaderText = headerText
            Me.FooterText = footerText
            Me.BodyText = bodyText
            Me.BodyImage = bodyImage
            Me.FooterImage = footerImage
            Me.Color = color
        End Sub

        ''' <summary>
        ''' alwaysShowHeader, alwaysShowFooter and customSize are ignored in this stub. In DotNetBar
        ''' they decide whether an empty header or footer still takes space, and the size of the
        ''' popup.
        ''' </summary>
        Public Sub New(headerText As String, footerText As String, bodyText As String, bodyImage As Image, footerImage As Image, color As eTooltipColor, alwaysShowHeader As Boolean, alwaysShowFooter As Boolean, customSize As Size)
            Me.New(headerText, footerText, bodyText, bodyImage, footerImage, color)
        End Sub

        ' Header, body and footer, one per line, empty parts left out.
        Friend Function ToText() As String
            Dim parts = New String() {HeaderText, BodyText, FooterText}.Where(Function(s) Not String.IsNullOrEmpty(s))
            Return String.Join(vbCrLf & vbCrLf, parts)
        End Function
    End Class

    ' Shows a SuperTooltipInfo as an ordinary tooltip on a control, or as the Tooltip of an item.
    Public Class SuperTooltip
        Inherits System.ComponentModel.Component

        Private ReadOnly Tip As New ToolTip()

        ''' <summary>
        ''' Stored only in this stub. The ToolTip below draws with the system tooltip font, whereas
        ''' DotNetBar's SuperTooltip uses DefaultFont for the tooltip text.
        ''' </summary>
        Public Property DefaultFont As Font

        Public Property ShowTooltipImmediately As Boolean
            Get
                Return Tip.InitialDelay = 0
            End Get
            Set(value As Boolean)
                Tip.InitialDelay = If(value, 0, 500)
            End Set
        End Property

        Public Sub SetSuperTooltip(target As Object, info As SuperTooltipInfo)
            ' Only the plain text from ToText reaches a standard Windows Forms ToolTip. So
            ' BodyImage, FooterImage and Color are never shown, and the header and footer look
            ' like body text. DotNetBar draws a formatted popup with a bold header, a separate
            ' footer and the images.
            Dim text As String = If(info Is Nothing, Nothing, info.ToText())
            If TypeOf target Is Control Then
                Tip.SetToolTip(DirectCast(target, Control), text)
            ElseIf TypeOf target Is BaseItem Then
                DirectCast(target, BaseItem).Tooltip = text
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class StyleManager
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' ManagerStyle, ManagerColorTint and MetroColorParameters are only stored in this stub and
        ''' change no control. DotNetBar's StyleManager applies them to the controls whose style is
        ''' StyleManagerControlled.
        ''' </summary>
        Public Property ManagerStyle As eStyle
        Public Property ManagerColorTint As Color
        Public Property MetroColorParameters As Metro.ColorTables.MetroColorGeneratorParameters

        Public Sub New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Metro.ColorTables

    Public Structure MetroColorGeneratorParameters
        Public Property CanvasColor As Color
        Public Property BaseColor As Color

        Public Sub New(canvasColor As Color, baseColor As Color)
            Me.CanvasColor = canvasColor
            Me.BaseColor = baseColor
        End Sub
    End Structure

End Namespace
