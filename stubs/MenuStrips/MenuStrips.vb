' Stand-in for MenuStrips (customizable menu strips, not available here): the strips are the
' WinForms ContextMenuStrip and MenuStrip drawn by their Appearance's renderer; AppearanceControl
' is a component keeping the preset and the colours the designers set.
Imports System.ComponentModel

Namespace MenuStrips

    Public Class CustomizableContextMenuStrip
        Inherits ContextMenuStrip

        Private TheAppearance As AppearanceControl

        Public Property Appearance As AppearanceControl
            Get
                Return TheAppearance
            End Get
            Set(value As AppearanceControl)
                TheAppearance = value
                If value IsNot Nothing Then Renderer = value.Renderer
            End Set
        End Property
    End Class

    Public Class CustomizableMenuStrip
        Inherits MenuStrip

        Private TheAppearance As AppearanceControl

        Public Property Appearance As AppearanceControl
            Get
                Return TheAppearance
            End Get
            Set(value As AppearanceControl)
                TheAppearance = value
                If value IsNot Nothing Then Renderer = value.Renderer
            End Set
        End Property
    End Class

    Public Class AppearanceControl
        Inherits Component

        Public Enum enumPresetStyles
            Custom
            Office2007Silver
        End Enum

        Public Property Preset As enumPresetStyles
        ''' <summary>
        ''' The renderer is a plain ToolStripProfessionalRenderer that reads neither Preset nor any
        ''' colour below, so the strips keep the default professional colours whatever the designers
        ''' set. The library's AppearanceControl instead applies these values to how the strips are
        ''' drawn.
        ''' </summary>
        Public ReadOnly Property Renderer As New ToolStripProfessionalRenderer()
        Public ReadOnly Property CustomAppearance As New AppearanceProperties()

        Public Class AppearanceProperties
            Public ReadOnly Property ButtonAppearance As New ButtonAppearanceProperties()
            Public ReadOnly Property GripAppearance As New DarkLightColors()
            Public ReadOnly Property ImageMarginAppearance As New ImageMarginColors()
            Public ReadOnly Property MenuItemAppearance As New MenuItemColors()
            Public ReadOnly Property MenuStripAppearance As New MenuStripColors()
            Public ReadOnly Property OverflowButtonAppearance As New ThreeGradientColors()
            Public ReadOnly Property RaftingContainerAppearance As New TwoGradientColors()
            Public ReadOnly Property SeparatorAppearance As New DarkLightColors()
            Public ReadOnly Property StatusStripAppearance As New TwoGradientColors()
            Public ReadOnly Property ToolStripAppearance As New ToolStripColors()
        End Class

        Public Class ButtonAppearanceProperties
            Public ReadOnly Property CheckedAppearance As New CheckedButtonColors()
            Public ReadOnly Property PressedAppearance As New ButtonColors()
            Public ReadOnly Property SelectedAppearance As New ButtonColors()
        End Class

        Public Class CheckedButtonColors
            Public Property Background As Color
            Public Property BorderHighlight As Color
            Public Property GradientBegin As Color
            Public Property GradientEnd As Color
            Public Property GradientMiddle As Color
            Public Property Highlight As Color
            Public Property PressedBackground As Color
            Public Property SelectedBackground As Color
            Public Property intBackground As Integer
            Public Property intBorderHighlight As Integer
            Public Property intGradientBegin As Integer
            Public Property intGradientEnd As Integer
            Public Property intGradientMiddle As Integer
            Public Property intHighlight As Integer
            Public Property intPressedBackground As Integer
            Public Property intSelectedBackground As Integer
        End Class

        Public Class ButtonColors
            Public Property Border As Color
            Public Property BorderHighlight As Color
            Public Property GradientBegin As Color
            Public Property GradientEnd As Color
            Public Property GradientMiddle As Color
            Public Property Highlight As Color
            Public Property intBorder As Integer
            Public Property intBorderHighlight As Integer
            Public Property intGradientBegin As Integer
            Public Property intGradientEnd As Integer
            Public Property intGradientMiddle As Integer
            Public Property intHighlight As Integer
        End Class

        Public Class DarkLightColors
            Public Property Dark As Color
            Public Property Light As Color
            Public Property intDark As Integer
            Public Property intLight As Integer
        End Class

        Public Class ImageMarginColors
            Public ReadOnly Property Normal As New ThreeGradientColors()
            Public ReadOnly Property Revealed As New ThreeGradientColors()
        End Class

        Public Class TwoGradientColors
            Public Property GradientBegin As Color
            Public Property GradientEnd As Color
            Public Property intGradientBegin As Integer
            Public Property intGradientEnd As Integer
        End Class

        Public Class ThreeGradientColors
            Inherits TwoGradientColors
            Public Property GradientMiddle As Color
            Public Property intGradientMiddle As Integer
        End Class

        Public Class MenuStripColors
            Inherits TwoGradientColors
            Public Property Border As Color
            Public Property intBorder As Integer
        End Class

        Public Class MenuItemColors
            Public Property Border As Color
            Public Property PressedGradientBegin As Color
            Public Property PressedGradientEnd As Color
            Public Property PressedGradientMiddle As Color
            Public Property Selected As Color
            Public Property SelectedGradientBegin As Color
            Public Property SelectedGradientEnd As Color
            Public Property intBorder As Integer
            Public Property intPressedGradientBegin As Integer
            Public Property intPressedGradientEnd As Integer
            Public Property intPressedGradientMiddle As Integer
            Public Property intSelected As Integer
            Public Property intSelectedGradientBegin As Integer
            Public Property intSelectedGradientEnd As Integer
        End Class

        Public Class ToolStripColors
            Inherits ThreeGradientColors
            Public Property Border As Color
            Public Property ContentPanelGradientBegin As Color
            Public Property ContentPanelGradientEnd As Color
            Public Property DropDownBackground As Color
            Public Property PanelGradientBegin As Color
            Public Property PanelGradientEnd As Color
            Public Property intBorder As Integer
            Public Property intContentPanelGradientBegin As Integer
            Public Property intContentPanelGradientEnd As Integer
            Public Property intDropDownBackground As Integer
            Public Property intPanelGradientBegin As Integer
            Public Property intPanelGradientEnd As Integer
        End Class
    End Class

End Namespace
