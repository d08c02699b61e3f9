' Stand-in for AreonControls (the AreonButton image button, not available here): a Button that
' shows UpImage, OverImage while the mouse is over it and DownImage while it is pressed.
Namespace AreonControls

    Public Class AreonButton
        Inherits Button

        Private Up As Image

        Public Property UpImage As Image
            Get
                Return Up
            End Get
            Set(value As Image)
                Up = value
                If value IsNot Nothing Then BackgroundImage = value
            End Set
        End Property

        Public Property OverImage As Image
        Public Property DownImage As Image

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            ShowImage(OverImage)
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            ShowImage(UpImage)
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            ShowImage(DownImage)
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            ShowImage(OverImage)
            MyBase.OnMouseUp(e)
        End Sub

        Private Sub ShowImage(image As Image)
            If image IsNot Nothing Then BackgroundImage = image
        End Sub
    End Class

End Namespace
