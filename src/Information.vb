' Shows details of the page in the main window's selected tab, and lets the user open its links
' and images in new tabs or save a previewed image. On load it reads the title, type and address
' from the browser that is the first control of the selected tab's panel. It fills ListBox1 with
' link targets and ListBox2 with image sources, and starts a timer that rates the main window's
' address box. Double-clicking an entry builds a new tab with its own browser, whose
' ProgressChanged and DocumentCompleted events go to Loading and Done; these keep the main
' window's progress bar, tab title, favicon and history list current. The window is moved by
' dragging PictureBox3, and both close buttons clear the lists before closing.
Imports MelreRia.Priletix.Controls

Public Class Information

    ''' <summary>
    ''' Dragging is 1 while the title bar is being dragged and 0 otherwise.
    ''' </summary>
    Public Dragging = 0
    ''' <summary>
    ''' GrabX and GrabY are declared without a type, so they are Object, and the drag arithmetic on
    ''' them is done at run time.
    ''' </summary>
    Public GrabX, GrabY

    Public Sub New()
        InitializeComponent()
        ' ToolStripMenuItem1 has no Handles clause, so its Click is wired here, after
        ' InitializeComponent has created the item.
        AddHandler ToolStripMenuItem1.Click, AddressOf ToolStripMenuItem1_Click
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Both lists are emptied before the form closes, the same steps AreonButton2_Click takes.
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()

        Me.Close()
    End Sub


    Private Sub Information_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every read here takes Controls(0) of the selected tab's panel as the browser. That needs
        ' the browser to be the first control in the panel and a document to be loaded, and
        ' nothing in this method catches a failure.
        NameText.Text = CType(MelreRia.TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentTitle.ToString
        TypeText.Text = CType(MelreRia.TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentType.ToString
        URLText.Text = CType(MelreRia.TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Document.Url.ToString
        ' The timer keeps re-rating the main window's address box while this form is open, so
        ' Label4 follows later navigation.
        Timer1.Start()

        For Each doclinks As HtmlElement In CType(MelreRia.TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Document.Links
            ListBox1.Items.Add(doclinks.GetAttribute("href"))
        Next

        ' Every element in the document is scanned, and an element without a src yields no match.
        ' A src with .jpg, .png, .gif or .bmp anywhere in it, in any case, is listed, so
        ' "a.PNG?x=1" matches on its .png.
        For Each doclinks1 As HtmlElement In CType(MelreRia.TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Document.All
            If doclinks1.GetAttribute("src").ToLower.Contains(".jpg") Then
                ListBox2.Items.Add(doclinks1.GetAttribute("src"))
            End If

            If doclinks1.GetAttribute("src").ToLower.Contains(".png") Then
                ListBox2.Items.Add(doclinks1.GetAttribute("src"))
            End If

            If doclinks1.GetAttribute("src").ToLower.Contains(".gif") Then
                ListBox2.Items.Add(doclinks1.GetAttribute("src"))
            End If

            If doclinks1.GetAttribute("src").ToLower.Contains(".bmp") Then
                ListBox2.Items.Add(doclinks1.GetAttribute("src"))
            End If
        Next
    End Sub

    Private Sub ListBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        Dim newtab As New WebBrowserEx
        Dim tab = MelreRia.TabControl1.CreateTab("New Tab")
        ' The new tab is selected, so Controls(0) further down is the browser added to its panel.
        MelreRia.TabControl1.SelectedTab = tab
        newtab.Name = "Browser"
        newtab.Anchor = AnchorStyles.Right Or AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Bottom
        newtab.Location = New Point(1, 39)
        newtab.MinimumSize = New Size(997, 592)
        ' SelectedPanel is read after the new tab was selected, so the browser takes the new
        ' panel's size.
        newtab.Size = MelreRia.TabControl1.SelectedPanel.Size
        MelreRia.TabControl1.SelectedTab.AttachedControl.Controls.Add(newtab)
        ' Loading and Done are hooked up before any navigation, so the first page's progress and
        ' completion reach the main window.
        AddHandler newtab.ProgressChanged, AddressOf Loading
        AddHandler newtab.DocumentCompleted, AddressOf Done
        newtab.ScriptErrorsSuppressed = True
        ' The browser first navigates to TextBoxX5's address, and the Navigate at the end of this
        ' method then sends it to the chosen link.
        newtab.Navigate(MelreRia.TextBoxX5.Text)
        newtab.IsWebBrowserContextMenuEnabled = False
        newtab.ContextMenuStrip = MelreRia.CustomizableContextMenuStrip1
        ' The title and address read here come from the new browser straight after Navigate,
        ' before any page has completed, and Done sets them again once a page loads. The empty
        ' outer Catch makes any failure skip ahead to the final Navigate.
        Try
            MelreRia.Text = CType(MelreRia.TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentTitle + " - MelreRia"
            MelreRia.TextBoxX1.Text = CType(MelreRia.TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Url.ToString
            MelreRia.TabControl1.SelectedTab.Text = CType(MelreRia.TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentTitle
            Try
                MelreRia.TextBoxX1.Text = CType(MelreRia.TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Url.ToString
                Dim FaviconUri2 As New Uri(MelreRia.TextBoxX1.Text)
                Dim FaviconPath2 As String = "http://" & FaviconUri2.Host & "/favicon.ico"
                Dim request2 As System.Net.WebRequest = System.Net.WebRequest.Create(FaviconPath2)
                Using response2 As System.Net.HttpWebResponse = request2.GetResponse
                    Dim stream2 As System.IO.Stream = response2.GetResponseStream
                    Dim Favicon2 As Image = Image.FromStream(stream2)
                    MelreRia.TabControl1.SelectedTab.Image = Favicon2
                End Using
            Catch ex As Exception
                ' Any failure falls back to the bundled page icon, whether there is no response,
                ' the body is not an image, or the address is not a URI.
                MelreRia.TabControl1.SelectedTab.Image = My.Resources.page_world_icon
            End Try
        Catch ex As Exception
        End Try
        ' SelectedItem is the link string from ListBox1, and the browser is found again through
        ' Controls(0) of the selected tab.
        CType(MelreRia.TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Navigate(ListBox1.SelectedItem)
    End Sub

    ''' <summary>
    ''' The sender's own tab takes its title and favicon, and the history entry is the sender's
    ''' address, even if the user has moved to another tab by the time its page completes; the
    ''' window's title and address box follow the selected tab.
    ''' </summary>
    Private Sub Done(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs)
        Try
            Dim page As WebBrowserEx = CType(sender, WebBrowserEx)
            ' Casting Parent to TabControlPanel needs the browser to sit directly in a tab panel,
            ' as both double-click handlers place it; otherwise the outer Catch ends the method.
            Dim tab As DevComponents.DotNetBar.TabItem = CType(page.Parent, DevComponents.DotNetBar.TabControlPanel).TabItem
            MelreRia.Text = CType(MelreRia.TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentTitle + " - MelreRia"
            MelreRia.TextBoxX1.Text = CType(MelreRia.TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Url.ToString
            tab.Text = page.DocumentTitle
            Try
                MelreRia.TextBoxX1.Text = CType(MelreRia.TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Url.ToString
                ' Unlike the double-click handlers, this takes the favicon host from the sender's
                ' own URL rather than from the address box.
                Dim FaviconUri As New Uri(page.Url.ToString)
                Dim FaviconPath As String = "http://" & FaviconUri.Host & "/favicon.ico"
                Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(FaviconPath)
                Using response As System.Net.HttpWebResponse = request.GetResponse
                    Dim stream As System.IO.Stream = response.GetResponseStream
                    Dim Favicon As Image = Image.FromStream(stream)
                    tab.Image = Favicon
                End Using
            Catch ex As Exception
                tab.Image = My.Resources.page_world_icon
            End Try
            ' The bar returns to 0 once a document completes, clearing the progress that Loading
            ' reported.
            MelreRia.ProgressBarX1.Value = 0
            MelreRia.ListBox2.Items.Add(page.Url.ToString)
            ' Only the address box decides whether the custom button shows, so the button reflects
            ' the selected tab and not necessarily the sender.
            If MelreRia.TextBoxX1.Text.Contains("https://") Then
                MelreRia.TextBoxX1.ButtonCustom.Visible = True
            Else
                MelreRia.TextBoxX1.ButtonCustom.Visible = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Loading(ByVal sender As Object, ByVal e As WebBrowserProgressChangedEventArgs)
        Try
            ' Maximum is set before Value, so the current progress is checked against this event's
            ' range. If either assignment throws, the empty Catch leaves the bar as it was.
            MelreRia.ProgressBarX1.Maximum = e.MaximumProgress
            MelreRia.ProgressBarX1.Value = e.CurrentProgress
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PictureBox3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseDown
        ' GrabX and GrabY hold the grab point inside PictureBox3. Grabbing at (10,5) and moving to
        ' (14,8) shifts the form by (4,3).
        GrabX = e.X
        GrabY = e.Y
        Dragging = 1
    End Sub

    Private Sub PictureBox3_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseMove
        ' Dragging only becomes 1 in MouseDown, so this shift never runs before GrabX and GrabY
        ' have been set.
        If Dragging = 1 Then Me.Location = New Point(Me.Location.X + e.X - GrabX, Me.Location.Y + e.Y - GrabY)
    End Sub

    Private Sub PictureBox3_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseUp
        ' Applies one last shift on release, even if no MouseDown set GrabX and GrabY.
        Me.Location = New Point(Me.Location.X + e.X - GrabX, Me.Location.Y + e.Y - GrabY)
        Dragging = 0
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If MelreRia.TextBoxX1.Text.Contains("https://") Then
            Label4.Text = "Great!"
        End If
        If MelreRia.TextBoxX1.Text.Contains("http://") Then
            Label4.Text = "OK"
        End If
    End Sub

    Private Sub AreonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AreonButton2.Click
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()

        Me.Close()
    End Sub

    Private Sub ListBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.Click
        If ListBox2.SelectedItem IsNot Nothing Then
            ' ImageLocation loads the picture from its src address into the preview, and TextBox1
            ' shows that address. With nothing selected, both stay unchanged.
            PictureBox2.ImageLocation = ListBox2.SelectedItem.ToString
            TextBox1.Text = ListBox2.SelectedItem.ToString
        End If
    End Sub

    Private Sub ListBox2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.DoubleClick
        Dim newtab As New WebBrowserEx
        Dim tab = MelreRia.TabControl1.CreateTab("New Tab")
        MelreRia.TabControl1.SelectedTab = tab
        newtab.Name = "Browser"
        newtab.Anchor = AnchorStyles.Right Or AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Bottom
        newtab.Location = New Point(1, 39)
        newtab.MinimumSize = New Size(997, 592)
        ' Unlike ListBox1_DoubleClick, this sizes the new browser to MelreRia.WebBrowserEx1 rather
        ' than to the selected panel.
        newtab.Size = MelreRia.WebBrowserEx1.Size
        MelreRia.TabControl1.SelectedTab.AttachedControl.Controls.Add(newtab)
        AddHandler newtab.ProgressChanged, AddressOf Loading
        AddHandler newtab.DocumentCompleted, AddressOf Done
        newtab.ScriptErrorsSuppressed = True
        newtab.Navigate(MelreRia.TextBoxX5.Text)
        newtab.IsWebBrowserContextMenuEnabled = False
        newtab.ContextMenuStrip = MelreRia.CustomizableContextMenuStrip1
        Try
            MelreRia.Text = CType(MelreRia.TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentTitle + " - MelreRia"
            MelreRia.TextBoxX1.Text = CType(MelreRia.TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Url.ToString
            MelreRia.TabControl1.SelectedTab.Text = CType(MelreRia.TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentTitle
            Try
                MelreRia.TextBoxX1.Text = CType(MelreRia.TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Url.ToString
                Dim FaviconUri2 As New Uri(MelreRia.TextBoxX1.Text)
                Dim FaviconPath2 As String = "http://" & FaviconUri2.Host & "/favicon.ico"
                Dim request2 As System.Net.WebRequest = System.Net.WebRequest.Create(FaviconPath2)
                Using response2 As System.Net.HttpWebResponse = request2.GetResponse
                    Dim stream2 As System.IO.Stream = response2.GetResponseStream
                    Dim Favicon2 As Image = Image.FromStream(stream2)
                    MelreRia.TabControl1.SelectedTab.Image = Favicon2
                End Using
            Catch ex As Exception
                MelreRia.TabControl1.SelectedTab.Image = My.Resources.page_world_icon
            End Try
        Catch ex As Exception
        End Try
        ' The selected image source becomes the page shown in the new tab.
        CType(MelreRia.TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Navigate(ListBox2.SelectedItem)
    End Sub

    ''' <summary>
    ''' "Open in New Tab ..." on the image preview opens the selected image in a new tab, as a
    ''' double click on its entry does.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The guard stops a click with no image selected from creating an empty tab.
        If ListBox2.SelectedItem IsNot Nothing Then
            ListBox2_DoubleClick(sender, e)
        End If
    End Sub

    Private Sub BackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackToolStripMenuItem.Click
        ' Only an image that has finished loading into the preview can be saved; with no image,
        ' the menu item does nothing.
        If Me.PictureBox2.Image IsNot Nothing Then
            Dim saveTheImage As DialogResult
            Dim saveImageDlg As SaveFileDialog = New SaveFileDialog()
            saveImageDlg.Title = "Save Image ..."
            saveImageDlg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures

            ' Filter for types of image files
            saveImageDlg.Filter = ("JPEG files (*.jpg)|*.jpg|BITMAP files (*.bmp)|*.bmp|PNG files (*.png)|*.png|GIF files (*.gif)|*.gif|ICON files (*.ico)|*.ico")

            saveTheImage = saveImageDlg.ShowDialog()
            If saveTheImage = DialogResult.OK Then
                ' The format comes from the ending of the file name, not from the chosen filter. A
                ' name such as photo.jpeg, or one with no known ending, keeps the JPEG default.
                If Not saveImageDlg.FileName = String.Empty Then
                    Dim theFormat As System.Drawing.Imaging.ImageFormat = System.Drawing.Imaging.ImageFormat.Jpeg
                    ' Get selected format
                    If (saveImageDlg.FileName.ToUpper.EndsWith("JPG")) Then
                        theFormat = System.Drawing.Imaging.ImageFormat.Jpeg
                    ElseIf (saveImageDlg.FileName.ToUpper.EndsWith("BMP")) Then
                        theFormat = System.Drawing.Imaging.ImageFormat.Bmp
                    ElseIf (saveImageDlg.FileName.ToUpper.EndsWith("PNG")) Then
                        theFormat = System.Drawing.Imaging.ImageFormat.Png
                    ElseIf (saveImageDlg.FileName.ToUpper.EndsWith("GIF")) Then
                        theFormat = System.Drawing.Imaging.ImageFormat.Gif
                    ElseIf (saveImageDlg.FileName.ToUpper.EndsWith("ICO")) Then
                        ' There is no icon encoder, so the picture is written as PNG data behind a
                        ' one-image icon header, where a side of 256 pixels or more is stored as 0.
                        Dim picture As Image = Me.PictureBox2.Image, png As New System.IO.MemoryStream()
                        picture.Save(png, System.Drawing.Imaging.ImageFormat.Png)
                        ' The length field holds png.Length, and the offset field holds 22: the
                        ' 6-byte file header plus the single 16-byte directory entry, so the PNG
                        ' bytes follow straight after. A 48 by 300 picture gets size bytes 48 and
                        ' 0.
                        System.IO.File.WriteAllBytes(saveImageDlg.FileName, New Byte() {0, 0, 1, 0, 1, 0, CByte(Math.Min(picture.Width, 256) Mod 256), CByte(Math.Min(picture.Height, 256) Mod 256), 0, 0, 1, 0, 32, 0}.Concat(BitConverter.GetBytes(CInt(png.Length))).Concat(BitConverter.GetBytes(22)).Concat(png.ToArray()).ToArray())
                        ' Clearing theFormat stops the Save below from overwriting the icon file
                        ' just written.
                        theFormat = Nothing
                    End If

                    ' Save the image
                    If theFormat IsNot Nothing Then Me.PictureBox2.Image.Save(saveImageDlg.FileName, theFormat)
                End If
            End If
        End If
    End Sub

End Class
