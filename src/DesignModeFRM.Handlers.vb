' Handlers for an HTML editor form in which FastColoredTextBox1 holds the source and WebBrowser1
' shows a rendered preview. Most editing actions change the source first and then reassign
' DocumentText, so the preview reloads from the text. Each finished load runs DocumentCompleted,
' which sets the title and icon and switches the page into editable mode. The shared flag cls is
' set by the close buttons and read by FormClosing to decide whether to offer a save. Toolbox
' buttons build HTML snippets from text boxes, color pickers and font dialogs and insert them into
' the source, while GrabX, GrabY and Dragging carry state between the three Panel2 mouse handlers
' that move the window.
Imports FastColoredTextBoxNS
Imports DevComponents.DotNetBar
Imports System.IO
Imports System.Net
Partial Public Class DesignModeFRM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The save prompt appears only when cls is True, and only Button10 and Button6 set it before
    ''' calling Close. Choosing No, or Yes with a completed save, clears cls and calls Close again.
    ''' That call re-enters this handler, skips the prompt and lets the close go ahead.
    ''' </summary>
    Private Sub DesignModeFRM_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'closing usage
        If cls = True Then
            Dim dlg As Integer = MsgBox("Do you want to save the following HTML file?", vbYesNo, "MelreRia | Save HTML file")

            If dlg = vbYes Then

                Dim fileSave As New SaveFileDialog
                fileSave.Filter = "HTML|*.html"
                If fileSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    File.WriteAllText(fileSave.FileName, FastColoredTextBox1.Text)
                Else
                    ' A cancelled save dialog keeps the editor open with its text.
                    e.Cancel = True
                    Return
                End If
                ' cls must be cleared before Me.Close, or the nested FormClosing would ask again.
                cls = False
                Me.Close()
            ElseIf dlg = vbNo Then
                ' Clearing the editor before the second Close discards the unsaved HTML.
                FastColoredTextBox1.Clear()
                cls = False
                Me.Close()
            End If
        End If
    End Sub

    Private Sub DesignModeFRM_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Yellow is the colour that ButtonItem16 later applies when it turns the current-line
        ' highlight on.
        ColorPickerDropDown1.SelectedColor = Color.Yellow
        ' The preview starts from whatever text the editor holds when the form loads.
        WebBrowser1.DocumentText = FastColoredTextBox1.Text
        Me.Refresh()

    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        WebBrowser1.GoBack()
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        WebBrowser1.GoForward()
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        ' The preview is reloaded from the source first, and then a javascript: URL sets
        ' contentEditable and designMode so the user can type into the rendered page. None of
        ' these handlers copies edits made in the browser back into FastColoredTextBox1.
        WebBrowser1.DocumentText = FastColoredTextBox1.Text
        WebBrowser1.Navigate("javascript:document.body.contentEditable='true';document.designMode='on';void0")
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        'save
        Dim fileSave As New SaveFileDialog
        fileSave.Filter = "HTML|*.html"
        If fileSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
            File.WriteAllText(fileSave.FileName, FastColoredTextBox1.Text)
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        'open
        Dim fileOpen As New OpenFileDialog
        fileOpen.Filter = "HTML|*.html"
        If fileOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Opening a file replaces the source text and shows it in the preview straight away.
            FastColoredTextBox1.Text = File.ReadAllText(fileOpen.FileName)
            WebBrowser1.DocumentText = FastColoredTextBox1.Text

        End If
    End Sub

    ''' <summary>
    ''' Undo, Redo, Cut, Copy and Paste (Button1 to Button5) each act on the source and then
    ''' reassign DocumentText. That starts a new load, so DocumentCompleted runs again and makes the
    ''' page editable again.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        FastColoredTextBox1.Undo()
        WebBrowser1.DocumentText = FastColoredTextBox1.Text
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        FastColoredTextBox1.Redo()
        WebBrowser1.DocumentText = FastColoredTextBox1.Text
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        FastColoredTextBox1.Cut()
        WebBrowser1.DocumentText = FastColoredTextBox1.Text
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        FastColoredTextBox1.Copy()
        WebBrowser1.DocumentText = FastColoredTextBox1.Text
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        FastColoredTextBox1.Paste()
        WebBrowser1.DocumentText = FastColoredTextBox1.Text
    End Sub

    Private Sub TabControl1_SelectedTabChanged(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles TabControl1.SelectedTabChanged
        'view tab
        If TabControl1.SelectedTab.Text = "ToolBox" Then
            TabControl2.Show()
        Else
            TabControl2.Hide()

        End If
    End Sub

    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        ' ButtonItem1 to ButtonItem5 behave as a group: each one selects its own toolbox page and
        ' unchecks the other four. Its own Checked state is left to the control.
        TabControl2.SelectedTab = AATabItemTITLE
        ButtonItem2.Checked = False
        ButtonItem3.Checked = False
        ButtonItem4.Checked = False
        ButtonItem5.Checked = False

    End Sub

    Private Sub ButtonItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem2.Click
        TabControl2.SelectedTab = AATabItemTEXT
        ButtonItem1.Checked = False
        ButtonItem3.Checked = False
        ButtonItem4.Checked = False
        ButtonItem5.Checked = False
    End Sub

    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
        TabControl2.SelectedTab = AATabItemIMAGE
        ButtonItem2.Checked = False
        ButtonItem1.Checked = False
        ButtonItem4.Checked = False
        ButtonItem5.Checked = False
    End Sub

    Private Sub ButtonItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click
        TabControl2.SelectedTab = AATabItemVIDEO
        ButtonItem2.Checked = False
        ButtonItem3.Checked = False
        ButtonItem1.Checked = False
        ButtonItem5.Checked = False
    End Sub

    Private Sub ButtonItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem5.Click
        TabControl2.SelectedTab = AATabItemLINKTXT
        ButtonItem2.Checked = False
        ButtonItem3.Checked = False
        ButtonItem4.Checked = False
        ButtonItem1.Checked = False
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted


        ' Runs after every load, including loads started by assigning DocumentText.
        Label29.Text = WebBrowser1.DocumentTitle.ToString

        'condition 
        Try
            Dim link As Uri = WebBrowser1.Url
            ' The icon is requested from the root of the current URL's host, synchronously on the
            ' UI thread, so the form waits for the reply. Any exception, such as a missing URL, an
            ' unreachable host or data that is not an image, is caught and the built-in Page image
            ' is shown instead.
            Dim IconAddress As String = "http://" + link.Host + "/favicon.ico"
            Dim RemotePictureRequest As WebRequest = WebRequest.Create(IconAddress)
            Using RemotePictureResponse As HttpWebResponse = RemotePictureRequest.GetResponse
                Dim RemotePictureStream As Stream = RemotePictureResponse.GetResponseStream
                PictureBox1.Image = Image.FromStream(RemotePictureStream)
            End Using
        Catch ex As Exception
            PictureBox1.Image = My.Resources.Page
        End Try

        'make page editable
        WebBrowser1.Navigate("javascript:document.body.contentEditable='true';document.designMode='on';void0")
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        'save and close design mode
        cls = True
        Me.Close()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        'reset design mode
        FastColoredTextBox1.Clear() 'FastColoredTextBox1 = clears text
        WebBrowser1.DocumentText = "" 'webbrowser
        FastColoredTextBox1.Text = "<!DOCTYPE html>" + vbCrLf + "<html>" + vbCrLf + "<head>" + vbCrLf + vbCrLf + "</head>" + vbCrLf + vbCrLf + "<body>" + vbCrLf + "</body>" + vbCrLf + "</html>"
        TabControl3.SelectedTab = TabSourceIT

    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ' A bookmark is added on the caret's line. ListBox1 and the btnGo drop-down are then both
        ' rebuilt from the full bookmark collection, so each one lists every bookmark. Each menu
        ' item's Tag holds its Bookmark, which btnGo_DropDownItemClicked reads.
        FastColoredTextBox1.Bookmarks.Add(FastColoredTextBox1.Selection.Start.iLine)
        ListBox1.Items.Clear()
        For Each bkm As Bookmark In FastColoredTextBox1.Bookmarks
            ListBox1.Items.Add(bkm.Name)
        Next
        btnGo.DropDownItems.Clear()
        For Each bkmLocal As Bookmark In FastColoredTextBox1.Bookmarks
            Dim mi As ToolStripItem = btnGo.DropDownItems.Add(bkmLocal.Name)
            mi.BackColor = Color.White
            mi.Font = New Font("Open Sans", 8.25F)
            mi.Tag = bkmLocal
        Next
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' Mirrors Button17: it removes the bookmark on the caret's line and then rebuilds both
        ' lists the same way.
        FastColoredTextBox1.Bookmarks.Remove(FastColoredTextBox1.Selection.Start.iLine)
        ListBox1.Items.Clear()
        For Each bkm As Bookmark In FastColoredTextBox1.Bookmarks
            ListBox1.Items.Add(bkm.Name)
        Next
        btnGo.DropDownItems.Clear()
        For Each bkmLocal As Bookmark In FastColoredTextBox1.Bookmarks
            Dim mi As ToolStripItem = btnGo.DropDownItems.Add(bkmLocal.Name)
            mi.BackColor = Color.White
            mi.Font = New Font("Open Sans", 8.25F)
            mi.Tag = bkmLocal
        Next
    End Sub

    Private Sub ButtonItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem7.Click
        FastColoredTextBox1.ShowFindDialog()
    End Sub

    Private Sub ButtonItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem8.Click
        FastColoredTextBox1.ShowReplaceDialog()
    End Sub

    Private Sub ButtonItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem15.Click
        FastColoredTextBox1.ShowGoToDialog()
    End Sub

    Private Sub ButtonItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem9.Click
        ' Focus is returned to the editor first, because the click leaves it on the menu. The
        ' current selection then becomes read-only, and ButtonItem10 reverses this for the
        ' selection it is given.
        FastColoredTextBox1.Focus()
        FastColoredTextBox1.Selection.ReadOnly = True
    End Sub
    Private Sub ButtonItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem16.Click
        FastColoredTextBox1.Focus()
        ' White counts as "highlight off". From white, a click applies the picker colour, yellow
        ' by default from Load. Any other colour is replaced by white.
        If FastColoredTextBox1.CurrentLineColor = Color.White Then
            FastColoredTextBox1.CurrentLineColor = ColorPickerDropDown1.SelectedColor
        Else
            FastColoredTextBox1.CurrentLineColor = Color.White
        End If
    End Sub

    Private Sub ButtonItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem10.Click
        FastColoredTextBox1.Focus()
        FastColoredTextBox1.Selection.ReadOnly = False
    End Sub

    Private Sub ButtonItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem11.Click
        FastColoredTextBox1.Focus()
        ' Collapses the folding block that starts on the caret's line.
        FastColoredTextBox1.CollapseFoldingBlock(FastColoredTextBox1.Selection.Start.iLine)
    End Sub

    Private Sub ButtonItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem12.Click
        FastColoredTextBox1.Focus()
        FastColoredTextBox1.IncreaseIndent()
    End Sub

    Private Sub ButtonItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem13.Click
        FastColoredTextBox1.Focus()
        FastColoredTextBox1.DecreaseIndent()
    End Sub

    Private Sub ButtonItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem14.Click
        FastColoredTextBox1.Focus()
        ' Re-indents only the caret's line.
        FastColoredTextBox1.DoAutoIndent(FastColoredTextBox1.Selection.Start.iLine)
    End Sub

    Private Sub ButtonItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem17.Click
        ' Each click flips macro recording on or off, and ButtonItem18 replays the recorded macro
        ' at the caret.
        If FastColoredTextBox1.MacrosManager.IsRecording = False Then
            FastColoredTextBox1.MacrosManager.IsRecording = True

        Else
            FastColoredTextBox1.MacrosManager.IsRecording = False

        End If
    End Sub

    Private Sub ButtonItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem18.Click
        FastColoredTextBox1.Focus()
        FastColoredTextBox1.MacrosManager.ExecuteMacros()
    End Sub

    Private Sub ButtonItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem19.Click
        FastColoredTextBox1.Focus()
        FastColoredTextBox1.SelectAll()
    End Sub

    Private Sub ButtonItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem20.Click
        ' ButtonItem20 and ButtonItem21 move to the previous and the next bookmark, counting from
        ' the caret's line.
        FastColoredTextBox1.GotoPrevBookmark(FastColoredTextBox1.Selection.Start.iLine)
    End Sub

    Private Sub ButtonItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem21.Click
        FastColoredTextBox1.GotoNextBookmark(FastColoredTextBox1.Selection.Start.iLine)
    End Sub

    Private Sub btnGo_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles btnGo.DropDownItemClicked
        ' The Tag was set to the Bookmark when Button17 or Button18 built the menu. DoVisible
        ' brings that bookmark's line into view.
        TryCast(e.ClickedItem.Tag, Bookmark).DoVisible()
    End Sub

    Private Sub btnGo_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.ButtonClick
        ' Clicking the main part of the split button opens the same list that the arrow opens.
        btnGo.DropDown.Show()
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim clrClass = ColorPickerButton1.SelectedColor
        Dim stringClass = clrClass.ToArgb() _
            .ToString("X")

        Dim convert As String
        convert = stringClass
        ' ToArgb puts alpha in the top byte. Masking with &HFFFFFF drops it, and X6 pads the
        ' result to six hex digits. For example, red gives &HFFFF0000, then &HFF0000, then
        ' "FF0000", and blue gives "0000FF" with its leading zeros kept. This replaces the value
        ' taken from stringClass.
        convert = (clrClass.ToArgb() And &HFFFFFF).ToString("X6")

        ' Builds a solid rule: both color and background-color come from the picker, so the line
        ' shows in that colour. Width comes from TextBoxX11 and height from TextBoxX1, each
        ' inserted as typed. For red, 200 and 2 the style reads
        ' color:#FF0000;background-color:#FF0000;width:200px;height:2px.
        FastColoredTextBox1.InsertText("<hr noshade=" + Chr(34) + "noshade" + Chr(34) + " style=" + Chr(34) + "color:#" & convert & ";" + "background-color:#" & convert & ";" + "width:" + TextBoxX11.Text + "px;height:" + TextBoxX1.Text + "px" + Chr(34) + ">")
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        'color
        Dim clrClass = ColorPickerButton2.SelectedColor
        Dim stringClass = clrClass.ToArgb() _
            .ToString("X")

        Dim convert As String
        convert = stringClass
        convert = (clrClass.ToArgb() And &HFFFFFF).ToString("X6")

        ' The FntDlg2 font size, which is measured in points, is written with a px unit, and its
        ' family name becomes the face attribute. The text from TextBoxX2 is wrapped in bold tags.
        FastColoredTextBox1.InsertText("<font style=" + Chr(34) + "font-size:" + FntDlg2.Font.Size.ToString + "px" + Chr(34) + "color=" + Chr(34) & convert & Chr(34) + "face=" + Chr(34) + FntDlg2.Font.FontFamily.Name + Chr(34) + ">" & "<b>" & TextBoxX2.Text & "</b>" & "</font>")
    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        ' Button12 uses whatever font FntDlg2 holds when it is clicked, whether or not this dialog
        ' was confirmed.
        FntDlg2.ShowDialog()
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ' The image source comes from TextBoxX3, with the width from TextBoxX4 and the height from
        ' TextBoxX5 in pixels.
        FastColoredTextBox1.InsertText("<img src=" + Chr(34) + TextBoxX3.Text + Chr(34) + " style=" + Chr(34) + "width:" + TextBoxX4.Text + "px;height:" + TextBoxX5.Text + "px;" + Chr(34) + ">")
    End Sub


    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' The src is the fixed embed path followed by the text of TextBoxX8, so that box takes
        ' only a video id: "abc" gives .../embed/abc. Width comes from TextBoxX7 and height from
        ' TextBoxX6.
        FastColoredTextBox1.InsertText("<iframe width=" + Chr(34) + TextBoxX7.Text + Chr(34) + " height=" + Chr(34) + TextBoxX6.Text + Chr(34) + " src=" + Chr(34) + "http://www.youtube.com/embed/" + TextBoxX8.Text + Chr(34) + " frameborder=" + Chr(34) + "0" + Chr(34) + " allowfullscreen" + ">" + "</iframe>")
    End Sub

    Private Sub Label20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label20.Click
        FntDlg3.ShowDialog()
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Dim clrClass = ColorPickerButton3.SelectedColor
        Dim stringClass = clrClass.ToArgb() _
            .ToString("X")

        Dim convert As String
        convert = stringClass
        convert = (clrClass.ToArgb() And &HFFFFFF).ToString("X6")

        ' Builds a link with its href from TextBoxX10 and its visible text from TextBoxX9. The
        ' wrapping font takes its size and face from FntDlg3 and its colour from
        ' ColorPickerButton3, with a # prefix.
        FastColoredTextBox1.InsertText("<font style=" + Chr(34) + "font-size:" + FntDlg3.Font.Size.ToString + "px" + Chr(34) + " color=" + Chr(34) + "#" & convert & Chr(34) + " face=" + Chr(34) + FntDlg3.Font.FontFamily.Name + Chr(34) + ">" & "<a href=" + Chr(34) + TextBoxX10.Text + Chr(34) + ">" + TextBoxX9.Text + "</a>" + "</font>")
    End Sub

    Private Sub TabControl3_SelectedTabChanged(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles TabControl3.SelectedTabChanged
        'tab
        If TabSourceIT.IsSelected = True Then
            WebBrowser1.DocumentText = FastColoredTextBox1.Text
            TabControl1.Enabled = True
            TabControl1.Visible = True
            PictureBox3.BackColor = Color.DodgerBlue
            Button1.Enabled = True
            Button2.Enabled = True
            Button3.Enabled = True
            Button4.Enabled = True
            Button5.Enabled = True
        ElseIf TabDesignIT.IsSelected = True Then
            WebBrowser1.DocumentText = FastColoredTextBox1.Text
            TabControl1.Enabled = False
            TabControl1.Visible = False
            PictureBox3.BackColor = Color.Gainsboro
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            Button5.Enabled = False
        End If

    End Sub
    Private Sub Panel2_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Panel2.MouseDown
        ' GrabX and GrabY hold the grab point inside Panel2. Because the panel moves with the form, later
        ' mouse positions stay relative to that same point.
        GrabX = e.X
        GrabY = e.Y
        Dragging = 1
    End Sub
    Private Sub Panel2_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Panel2.MouseMove
        If Dragging = 1 Then
            ' Each move shifts the form by the pointer's distance from the grab point. For
            ' example, grabbing at (10,5) and moving to (14,5) moves the form 4 px right.
            Me.Location = New Point(Location.X + (e.X - GrabX), Location.Y + (e.Y - GrabY))
        End If
    End Sub
    Private Sub Panel2_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Panel2.MouseUp
        ' The final offset is applied on release before dragging stops.
        Me.Location = New Point(Location.X + (e.X - GrabX), Location.Y + (e.Y - GrabY))
        Dragging = 0
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Same close path as Button10, so FormClosing offers to save.
        cls = True
        Me.Close()
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ' Toggles between maximized and normal; any state other than Normal, including Minimized,
        ' goes to Normal.
        If Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
End Class
