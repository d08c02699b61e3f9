Public Class MessageBox
    ''' <summary>
    ''' 1 while a mouse button is held on PictureBox3, otherwise 0.
    ''' </summary>
    Public Dragging = 0
    Public GrabX, GrabY


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub PictureBox3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseDown
        GrabX = e.X
        GrabY = e.Y
        Dragging = 1
    End Sub

    Private Sub PictureBox3_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseMove
        If Dragging = 1 Then
            ' e is relative to PictureBox3, which moves with the form, so grabbing at (10,5) and
            ' moving to (14,5) shifts the form 4 px right.
            Me.Location = New Point(Me.Location.X + (e.X - GrabX), Me.Location.Y + (e.Y - GrabY))
        End If
    End Sub

    Private Sub PictureBox3_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseUp
        Me.Location = New Point(Me.Location.X + (e.X - GrabX), Me.Location.Y + (e.Y - GrabY))
        Dragging = 0
    End Sub

    Private Sub AreonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AreonButton2.Click
        Me.Close()
    End Sub
End Class
