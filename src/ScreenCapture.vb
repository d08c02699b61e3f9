' Screen capture used by the old window's print preview.
Namespace ScreenShot

    Public Class ScreenCapture

        ' Copies the given rectangle of the screen and returns it scaled to width x height.
        Public Function CaptureDeskTopRectangle(ByVal CapRect As Rectangle, ByVal CapRectWidth As Integer, ByVal CapRectHeight As Integer) As Bitmap
            Using shot As New Bitmap(CapRect.Width, CapRect.Height)
                Using g As Graphics = Graphics.FromImage(shot)
                    g.CopyFromScreen(CapRect.Location, Point.Empty, CapRect.Size)
                End Using
                Return New Bitmap(shot, CapRectWidth, CapRectHeight)
            End Using
        End Function

    End Class

End Namespace
