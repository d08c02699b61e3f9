' Stand-in for AnimatorNS (the Animator component, not available here): Show and Hide make the
' control visible or hidden at once, without an animation; the other members are kept as given.
Imports System.ComponentModel

Namespace AnimatorNS

    ''' <summary>
    ''' Only Transparent is defined in this stub, whereas the library's AnimationType also has kinds
    ''' such as Rotate, HorizSlide, Scale and Mosaic.
    ''' </summary>
    Public Enum AnimationType
        Transparent
    End Enum

    Public Enum DecorationType
        None
    End Enum

    Public Class Animator
        Inherits Component

        Private ReadOnly Decorations As New Dictionary(Of Control, DecorationType)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property AnimationType As AnimationType
        Public Property Cursor As Cursor
        Public Property DefaultAnimation As Animation
        Public Property Interval As Integer

        Public Sub SetDecoration(control As Control, decoration As DecorationType)
            Decorations(control) = decoration
        End Sub

        Public Sub Show(control As Control, Optional parallel As Boolean = False, Optional animation As Animation = Nothing)
            control.Visible = True
        End Sub

        Public Sub Hide(control As Control, Optional parallel As Boolean = False, Optional animation As Animation = Nothing)
            control.Visible = False
        End Sub
    End Class

    Public Class Animation
        Public Property AnimateOnlyDifferences As Boolean
        Public Property BlindCoeff As PointF
        Public Property LeafCoeff As Single
        Public Property MaxTime As Single
        Public Property MinTime As Single
        Public Property MosaicCoeff As PointF
        Public Property MosaicShift As PointF
        Public Property MosaicSize As Integer
        Public Property Padding As Padding
        Public Property RotateCoeff As Single
        Public Property RotateLimit As Single
        Public Property ScaleCoeff As PointF
        Public Property SlideCoeff As PointF
        Public Property TimeCoeff As Single
        Public Property TransparencyCoeff As Single
    End Class

End Namespace
