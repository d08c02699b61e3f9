Imports System.IO
Imports Awesomium.Core
Imports System.Media
Imports System.Security.Cryptography.AesManaged
Imports System.Security.Cryptography.DESCryptoServiceProvider
Imports System.Drawing.Imaging
Imports System.Security.Cryptography

Partial Public Class NewTab
    Inherits System.Windows.Forms.UserControl

    'SEARCH BUTTON
    Private Sub SearchBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchBtn.Click
        ' Any exception is dropped by the empty Catch, and the tab stays on its current page. This
        ' covers text that New Uri cannot parse as an absolute address, such as "about" with no
        ' colon.
        Try


            'CHECK TO SEE IF URL IS BLOCKED
            If BlockUrls.IsBlocked(TextBoxDropDown1.Text) = True Then
                BlockedURLpanel.Show()
                ' WebControlMAINLB_DocumentReady sets PictureBox1 back to the loader image, so
                ' this blocked image stays only until the next page finishes loading.
                PictureBox1.Image = My.Resources.blocked_medium

            ElseIf TextBoxDropDown1.Text.StartsWith("about:") = True Then
                ' Only the main control navigates on these three branches. WebbrowserEDITOR and
                ' the drop-down panel are left as they were.
                WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)

            ElseIf TextBoxDropDown1.Text.Contains("file:///") = True Then
                WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)

            ElseIf TextBoxDropDown1.Text.Contains("javascript:") = True Then
                ' This is also matched anywhere in the text. The whole text goes to New Uri, and
                ' if parsing fails the empty Catch ends the handler with nothing loaded.
                WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)

                'if nothing of the above happens, do a Search...


            ElseIf Form1.SearchEngineSelect.Text = "Google Search" Then
                If TextBoxDropDown1.Text.Contains(".") = True Then
                    ' A space takes priority over the dot. "what is example.com" contains both, so
                    ' it is searched rather than loaded, even if the text also holds a scheme.
                    If TextBoxDropDown1.Text.Contains(" ") = True Then
                        ' The query is appended URL-encoded, so an "&" or "#" in it stays part of
                        ' the search words.
                        WebControlMAINLB.Source = New Uri("http://www.google.com/#q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                        ' Each search or address branch sends the same address to WebbrowserEDITOR
                        ' as to the visible control, so the two stay on the same page.
                        WebbrowserEDITOR.Navigate("http://www.google.com/#q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))

                        ' The selection is cleared and the suggestion panel closed only after a
                        ' navigation has been started. The blocked and scheme branches skip this
                        ' step.
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    ElseIf TextBoxDropDown1.Text.Contains("http://") = True Then
                        WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                        ' WebbrowserEDITOR is the same browser that ButtonItem9, ButtonItem10 and
                        ' ButtonItem11 later navigate to the main view's current address when the
                        ' developer tools are opened.
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()

                    ElseIf TextBoxDropDown1.Text.Contains("https://") = True Then
                        WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    Else
                        WebControlMAINLB.Source = New Uri("http://" + TextBoxDropDown1.Text)
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    End If

                Else
                    ' Text without a dot is always searched. Uri.EscapeDataString turns "hello
                    ' world" into "hello%20world", and that escaped text is appended directly
                    ' after the fixed query prefix.
                    WebControlMAINLB.Source = New Uri("http://www.google.com/#q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                    WebbrowserEDITOR.Navigate("http://www.google.com/#q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))

                    TextBoxDropDown1.DeselectAll()
                    DropDownPanel.Hide()
                End If

                'end of google search
            ElseIf Form1.SearchEngineSelect.Text = "Yahoo Search" Then
                ' Each named engine repeats the first branch's decision tree exactly, and only the
                ' query prefix differs. A change to the dot, space or scheme rules must be made in
                ' all seven named branches and in the fallback.
                If TextBoxDropDown1.Text.Contains(".") = True Then
                    If TextBoxDropDown1.Text.Contains(" ") = True Then
                        WebControlMAINLB.Source = New Uri("http://search.yahoo.com/search?&q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                        WebbrowserEDITOR.Navigate("http://search.yahoo.com/search?&q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    ElseIf TextBoxDropDown1.Text.Contains("http://") = True Then
                        WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    ElseIf TextBoxDropDown1.Text.Contains("https://") = True Then
                        WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    Else
                        WebControlMAINLB.Source = New Uri("http://" + TextBoxDropDown1.Text)
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    End If
                Else
                    WebControlMAINLB.Source = New Uri("http://search.yahoo.com/search?&q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                    WebbrowserEDITOR.Navigate("http://search.yahoo.com/search?&q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                    TextBoxDropDown1.DeselectAll()
                    DropDownPanel.Hide()

                End If
                'end of yahoo search
            ElseIf Form1.SearchEngineSelect.Text = "Bing Search" Then
                If TextBoxDropDown1.Text.Contains(".") = True Then
                    If TextBoxDropDown1.Text.Contains(" ") = True Then
                        WebControlMAINLB.Source = New Uri("http://www.bing.com/search?q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                        WebbrowserEDITOR.Navigate("http://www.bing.com/search?q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    ElseIf TextBoxDropDown1.Text.Contains("http://") = True Then
                        WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    ElseIf TextBoxDropDown1.Text.Contains("https://") = True Then
                        WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    Else
                        WebControlMAINLB.Source = New Uri("http://" + TextBoxDropDown1.Text)
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    End If
                Else
                    WebControlMAINLB.Source = New Uri("http://www.bing.com/search?q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                    WebbrowserEDITOR.Navigate("http://www.bing.com/search?q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                    TextBoxDropDown1.DeselectAll()
                    DropDownPanel.Hide()
                End If
                'end of bing search
            ElseIf Form1.SearchEngineSelect.Text = "Ask" Then
                If TextBoxDropDown1.Text.Contains(".") = True Then
                    If TextBoxDropDown1.Text.Contains(" ") = True Then
                        WebControlMAINLB.Source = New Uri("http://www.ask.com/web?q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                        WebbrowserEDITOR.Navigate("http://www.ask.com/web?q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    ElseIf TextBoxDropDown1.Text.Contains("http://") = True Then
                        WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    ElseIf TextBoxDropDown1.Text.Contains("https://") = True Then
                        WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    Else
                        WebControlMAINLB.Source = New Uri("http://" + TextBoxDropDown1.Text)
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    End If
                Else
                    WebControlMAINLB.Source = New Uri("http://www.ask.com/web?q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                    WebbrowserEDITOR.Navigate("http://www.ask.com/web?q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                    TextBoxDropDown1.DeselectAll()
                    DropDownPanel.Hide()

                End If
                'end of ASK search
            ElseIf Form1.SearchEngineSelect.Text = "Amazon" Then
                If TextBoxDropDown1.Text.Contains(".") = True Then
                    If TextBoxDropDown1.Text.Contains(" ") = True Then
                        ' This prefix already carries a percent-encoded "=" inside its first
                        ' parameter. The escaped text is appended as the last parameter,
                        ' field-keywords.
                        WebControlMAINLB.Source = New Uri("http://www.amazon.com/s/ref=nb_sb_noss?url=search-alias%3Daps&field-keywords=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                        WebbrowserEDITOR.Navigate("http://www.amazon.com/s/ref=nb_sb_noss?url=search-alias%3Daps&field-keywords=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    ElseIf TextBoxDropDown1.Text.Contains("http://") = True Then
                        WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    ElseIf TextBoxDropDown1.Text.Contains("https://") = True Then
                        WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    Else
                        WebControlMAINLB.Source = New Uri("http://" + TextBoxDropDown1.Text)
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    End If
                Else
                    WebControlMAINLB.Source = New Uri("http://www.amazon.com/s/ref=nb_sb_noss?url=search-alias%3Daps&field-keywords=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                    WebbrowserEDITOR.Navigate("http://www.amazon.com/s/ref=nb_sb_noss?url=search-alias%3Daps&field-keywords=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                    TextBoxDropDown1.DeselectAll()
                    DropDownPanel.Hide()

                End If
                'end of amazon search
            ElseIf Form1.SearchEngineSelect.Text = "Facebook Search" Then
                If TextBoxDropDown1.Text.Contains(".") = True Then
                    If TextBoxDropDown1.Text.Contains(" ") = True Then
                        ' This branch and the Twitter branch build their search addresses with
                        ' https. The other named engines use http.
                        WebControlMAINLB.Source = New Uri("https://www.facebook.com/search/results.php?init=quick&q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                        WebbrowserEDITOR.Navigate("https://www.facebook.com/search/results.php?init=quick&q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    ElseIf TextBoxDropDown1.Text.Contains("http://") = True Then
                        WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    ElseIf TextBoxDropDown1.Text.Contains("https://") = True Then
                        WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    Else
                        WebControlMAINLB.Source = New Uri("http://" + TextBoxDropDown1.Text)
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    End If
                Else
                    WebControlMAINLB.Source = New Uri("https://www.facebook.com/search/results.php?init=quick&q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                    WebbrowserEDITOR.Navigate("https://www.facebook.com/search/results.php?init=quick&q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                    TextBoxDropDown1.DeselectAll()
                    DropDownPanel.Hide()

                End If
                'end of FB search
            ElseIf Form1.SearchEngineSelect.Text = "Twitter Search" Then
                If TextBoxDropDown1.Text.Contains(".") = True Then
                    If TextBoxDropDown1.Text.Contains(" ") = True Then
                        WebControlMAINLB.Source = New Uri("https://twitter.com/search?q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                        WebbrowserEDITOR.Navigate("https://twitter.com/search?q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    ElseIf TextBoxDropDown1.Text.Contains("http://") = True Then
                        WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    ElseIf TextBoxDropDown1.Text.Contains("https://") = True Then
                        WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    Else
                        WebControlMAINLB.Source = New Uri("http://" + TextBoxDropDown1.Text)
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    End If
                Else
                    WebControlMAINLB.Source = New Uri("https://twitter.com/search?q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                    WebbrowserEDITOR.Navigate("https://twitter.com/search?q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                    TextBoxDropDown1.DeselectAll()
                    DropDownPanel.Hide()

                End If
                'end of Twitter search
            Else
                'default to google
                If TextBoxDropDown1.Text.Contains(".") Then
                    If TextBoxDropDown1.Text.Contains(" ") Then
                        ' This is reached when the engine setting matches none of the names above.
                        ' The comparison is exact and case-sensitive, and an empty setting also
                        ' lands here.
                        WebControlMAINLB.Source = New Uri("https://www.google.com.au/search?&q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                        WebbrowserEDITOR.Navigate("https://www.google.com.au/search?&q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    ElseIf TextBoxDropDown1.Text.Contains("http://") = True Then
                        WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    ElseIf TextBoxDropDown1.Text.Contains("https://") = True Then
                        WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    Else
                        WebControlMAINLB.Source = New Uri("http://" + TextBoxDropDown1.Text)
                        WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    End If
                Else
                    ' The fallback search puts the query in an ordinary query string on a country
                    ' host. The "Google Search" branch instead places the query after "#q=" in the
                    ' fragment.
                    WebControlMAINLB.Source = New Uri("https://www.google.com.au/search?&q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                    WebbrowserEDITOR.Navigate("https://www.google.com.au/search?&q=" + Uri.EscapeDataString(TextBoxDropDown1.Text))
                    TextBoxDropDown1.DeselectAll()
                    DropDownPanel.Hide()
                End If


            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Adds one history tile for the current page each time it is called. Repeat visits add repeat
    ''' tiles, and nothing here removes tiles.
    ''' </summary>
    Public Sub HistoryClick()
        ' In private mode nothing is recorded.
        If Form1.PrivateModeEnabled = False Then
            ' This Try covers only the non-private path. A failure while building or adding the
            ' tile is dropped, so the caller never sees an exception from here.
            Try
                ' The tile is fully styled and filled before Items.Add. If reading Source or Title
                ' throws, no half-built tile reaches the panel.
                Dim i As New DevComponents.DotNetBar.Metro.MetroTileItem
                ' Each tile is fixed at 180 by 40 pixels.
                i.TileSize = New Size(180, 40)
                i.TileStyle.BackColor = Color.WhiteSmoke
                i.TileStyle.BackColor2 = Color.WhiteSmoke
                i.TitleTextColor = Color.DimGray
                i.TileStyle.TextColor = Color.DarkGray
                ' If Source or Title is Nothing, the call throws, the Catch drops it, and no tile
                ' is added.
                i.Text = WebControlMAINLB.Source.ToString
                ' The tile heading is the current time of day, then " - ", then the page title.
                i.TitleText = TimeOfDay.TimeOfDay.ToString + " - " + WebControlMAINLB.Title.ToString
                ' Items.Add appends, so tiles pile up in call order for as long as this control
                ' lives.
                ItemPanel1.Items.Add(i)
            Catch ex As Exception

            End Try
        ElseIf Form1.PrivateModeEnabled = True Then

        End If

    End Sub

    'textbox on focus results
    Private Sub PanelEx4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelEx4.Click
        ' Clicking this panel empties the address box.
        TextBoxDropDown1.Clear()
    End Sub
    Private Sub TextBoxDropDown1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDropDown1.LostFocus
        ' The suggestion panel closes whenever the address box loses focus.
        DropDownPanel.Hide()
        If TextBoxDropDown1.Text.Contains("https://") = True Then
            TextBoxDropDown1.ForeColor = Color.Green
        Else
            TextBoxDropDown1.ForeColor = Color.DimGray
        End If

    End Sub

    Private Sub TextBoxDropDown1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDropDown1.GotFocus
        ' The history list is one control for all tabs: the drop-down shown takes it.
        ControlContainerItem1.Control = Form1.ListBoxItem
        ' The panel is shown on every focus. It is closed again by LostFocus, by a started
        ' navigation in SearchBtn_Click, by WebControlMAINLB_DocumentReady and by the view's
        ' GotFocus.
        DropDownPanel.Show()
    End Sub
    Private Sub TextBoxDropDown1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDropDown1.Click, TextBoxDropDown1.DoubleClick
        ' Both single and double clicks select the whole address, so typing right after a click
        ' replaces it instead of inserting into it.
        TextBoxDropDown1.SelectAll()
    End Sub

    'toolbar
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Timer1_Tick enables ButtonX1 and ButtonX2 from CanGoBack and CanGoForward. That timer
        ' starts only at the first DocumentReady, so until then the buttons keep their designer
        ' state.
        WebControlMAINLB.GoBack()
    End Sub
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        WebControlMAINLB.GoForward()
    End Sub
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' ButtonX3 acts on the state at click time. It stops a page that is still loading and
        ' otherwise reloads it. The False argument does not ask the reload to bypass the cache.
        If WebControlMAINLB.IsLoading Then
            WebControlMAINLB.Stop()
        Else
            WebControlMAINLB.Reload(False)
        End If
    End Sub
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        WebControlMAINLB.Source = New Uri(Form1.StartUpURL.Text)
    End Sub

    'context menu
    Private Sub ButtonItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem28.Click
        ' With no picture captured there is nothing to save, so no dialog is shown.
        If PictureBoxGetImage.Image IsNot Nothing Then
            ' PictureBoxGetImage is pointed at the selected address by
            ' ListBoxGetIMAGES_SelectedValueChanged through ImageLocation, so this saves the
            ' picture shown for the last selected image.
            Dim sfd As New SaveFileDialog()
            sfd.Title = "Save Image ..."
            sfd.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures
            ' The chosen filter entry is never read. The format comes only from the file name's
            ' ending, checked below.
            sfd.Filter = "JPEG files (*.jpg)|*.jpg|BITMAP files (*.bmp)|*.bmp|PNG files (*.png)|*.png|GIF files (*.gif)|*.gif|ICON files (*.ico)|*.ico"
            ' If the dialog is cancelled or closed, nothing is written, and the dialog is still
            ' disposed below.
            If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' An empty name would give Save nothing to write to, so it is skipped.
                If sfd.FileName <> String.Empty Then
                    ' JPEG is the fallback when the name ends in none of the listed extensions.
                    ' For example, "pic.tiff" is written as JPEG data under that name.
                    Dim format As ImageFormat = ImageFormat.Jpeg
                    ' The ending is checked without the dot and in upper case. "a.jpg" and "A.JPG"
                    ' both match, and so does a name like "photojpg".
                    If sfd.FileName.ToUpper().EndsWith("JPG") Then
                        format = ImageFormat.Jpeg
                    ElseIf sfd.FileName.ToUpper().EndsWith("BMP") Then
                        format = ImageFormat.Bmp
                    ElseIf sfd.FileName.ToUpper().EndsWith("PNG") Then
                        format = ImageFormat.Png
                    ElseIf sfd.FileName.ToUpper().EndsWith("GIF") Then
                        format = ImageFormat.Gif
                    ElseIf sfd.FileName.ToUpper().EndsWith("ICO") Then
                        ' There is no icon encoder, so the picture is written as PNG data behind a
                        ' one-image icon header, where a side of 256 pixels or more is stored as 0.
                        Dim picture As Image = PictureBoxGetImage.Image, png As New MemoryStream()
                        ' The PNG is encoded into memory first because its byte count must go into
                        ' the header, which is written before the image data.
                        picture.Save(png, ImageFormat.Png)
                        ' The array lists 14 header bytes, followed by two 4-byte fields: the PNG
                        ' length and 22. Since 22 is 14 + 4 + 4, the PNG data starts right after
                        ' them. BitConverter writes both fields in the machine's byte order. A 300
                        ' by 100 picture gets width byte 0 and height byte 100.
                        File.WriteAllBytes(sfd.FileName, New Byte() {0, 0, 1, 0, 1, 0, CByte(Math.Min(picture.Width, 256) Mod 256), CByte(Math.Min(picture.Height, 256) Mod 256), 0, 0, 1, 0, 32, 0}.Concat(BitConverter.GetBytes(CInt(png.Length))).Concat(BitConverter.GetBytes(22)).Concat(png.ToArray()).ToArray())
                        ' Setting format to Nothing stops the Save below. Without it, the JPEG
                        ' default would overwrite the icon file that was just written.
                        format = Nothing
                    End If
                    ' This writes the Image object the box already holds, encoded with the format
                    ' picked above. The image is not fetched again from its address.
                    If format IsNot Nothing Then PictureBoxGetImage.Image.Save(sfd.FileName, format)
                End If
            End If
            ' Dispose runs whether or not the dialog returned OK.
            sfd.Dispose()

        End If
    End Sub
    ''' <summary>
    ''' ListBoxGetIMAGES_SelectedValueChanged sets LabelGetURL.Text, so this opens the last selected
    ''' image address in a new tab.
    ''' </summary>
    Private Sub ButtonItem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem29.Click
        ' The link is passed through Form1.NewLinkTab, which is set before NewLinkTabClick is
        ' called.
        Form1.NewLinkTab = LabelGetURL.Text
        Form1.NewLinkTabClick()

    End Sub
    ''' <summary>
    ''' This copies the same image address that ButtonItem29 opens.
    ''' </summary>
    Private Sub ButtonItem31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem31.Click
        ' SetText rejects an empty string, so LabelGetURL must hold a link before this runs.
        My.Computer.Clipboard.SetText(LabelGetURL.Text)
    End Sub
End Class
