' Stand-in for EnhancedGlassButton (the GlassButton control, not available here): a plain Button;
' the glass look properties are kept as given, ToolTipText shows as the button's tooltip.
Namespace EnhancedGlassButton

    Public Class GlassButton
        Inherits Button

        Public Enum SpecialSymbols
            DropDownArrow
        End Enum

        Private ReadOnly Tip As New ToolTip()

        Public Property AlternativeFocusBorderColor As Color
        Public Property AnimateGlow As Boolean
        Public Property CornerRadius As Integer
        Public Property GlowColor As Color
        Public Property InnerBorderColor As Color
        Public Property OuterBorderColor As Color
        Public Property SpecialSymbol As SpecialSymbols
        Public Property SpecialSymbolColor As Color

        Public Property ToolTipText As String
            Get
                Return Tip.GetToolTip(Me)
            End Get
            Set(value As String)
                Tip.SetToolTip(Me, value)
            End Set
        End Property

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
