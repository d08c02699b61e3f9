Public Class Find

    Public Dragging = 0
    Public GrabX
    Public GrabY

    Private Sub PictureBox3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseDown
        'memorize coordinates of the point on the form where user had pressed the mouse pointer and set Dragging to 1
        GrabX = e.X
        GrabY = e.Y
        Dragging = 1
    End Sub

    Private Sub PictureBox3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseMove
        'change the top and left properties of the form
        ' according to the mouse's position to show
        ' the form in its proper location
        If Dragging = 1 Then
            ' The event coordinates are relative to the moving form, so the offset from the press
            ' point moves it. A press at (10,5) and a move to (14,7) shift it 4 right and 2 down.
            Me.Location = New Point(Me.Location.X + (e.X - GrabX), Me.Location.Y + (e.Y - GrabY))
        End If
    End Sub

    Private Sub PictureBox3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseUp
        'on mouse up, if user releases the mouse button, set Dragging to 0
        Me.Location = New Point(Me.Location.X + (e.X - GrabX), Me.Location.Y + (e.Y - GrabY))
        Dragging = 0
    End Sub

    Sub HighlightSearch()
        Dim i As Integer = 0
        Dim nextIndex As Integer = 0
        Dim srcIndex As Integer
        Dim newBody As String = String.Empty
        Dim srcText As String = String.Empty
        Dim text As String = String.Empty
        Dim searchText As String = String.Empty
        searchText = TextBoxX3.Text
        srcText = PageSource.RichTextBox1.Text
        ' Source view text is preferred, and an empty one falls back to the tab's page.
        If srcText = "" Then
            srcText = CType(MelreRia.TabControl1.SelectedTab.AttachedControl.Controls(0), Priletix.Controls.WebBrowserEx).DocumentText
        End If

        text = srcText
        If searchText <> String.Empty Then

            While nextIndex < text.Length
                ' The head section is copied unchanged, so matches in the title or scripts are
                ' never wrapped in spans. This test is case-sensitive, and a head with no
                ' "</head>" after it is scanned like the rest of the page.
                If String.CompareOrdinal(text, nextIndex, "<head>", 0, 6) = 0 AndAlso text.IndexOf("</head>", nextIndex) <> -1 Then
                    newBody += text.Substring(nextIndex, (text.IndexOf("</head>", nextIndex) - nextIndex) + 7)
                    nextIndex = text.IndexOf("</head>", nextIndex) + 7
                ElseIf text.Substring(nextIndex, 1) = "<" Then
                    ' Tags are copied whole, so text inside attributes is never highlighted.
                    newBody += text.Substring(nextIndex, (text.IndexOf(">", nextIndex) - nextIndex) + 1)
                    nextIndex = text.IndexOf(">", nextIndex) + 1
                Else
                    Dim temp As String
                    If text.IndexOf("<", nextIndex) <> -1 Then
                        temp = text.Substring(nextIndex, text.IndexOf("<", nextIndex) - nextIndex)
                    Else
                        temp = text.Substring(nextIndex)
                    End If
                    nextIndex = nextIndex + temp.Length
                    While temp <> String.Empty
                        If temp.ToLower().IndexOf(searchText.ToLower()) > -1 Then
                            srcIndex = temp.ToLower().IndexOf(searchText.ToLower())
                            ' The index comes from lowercased copies but the slice comes from the
                            ' original text, so the page keeps its case. "ab" in "xAby" gives
                            ' index 1, wraps "Ab", and leaves "y".
                            newBody += temp.Substring(0, srcIndex) + _
                                "<span style=""background-color:#44F; color:#FFF"">" + _
                                temp.Substring(srcIndex, searchText.Length) + _
                                "</span>"
                            ' Scanning resumes after each match, so every non-overlapping
                            ' occurrence is wrapped.
                            temp = temp.Substring(srcIndex + searchText.Length)
                        Else
                            newBody += temp
                            temp = String.Empty
                        End If
                    End While
                End If
            End While
        Else
            newBody = text
        End If
        CType(MelreRia.TabControl1.SelectedTab.AttachedControl.Controls(0), Priletix.Controls.WebBrowserEx).Document.OpenNew(True).Write(newBody)
    End Sub

    Private Sub AreonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AreonButton2.Click
        HighlightSearch()
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
