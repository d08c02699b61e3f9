' Reacts to a browser tab's controls: it turns selected page text into a navigation or web search,
' harvests link and image addresses from a hidden WebBrowser page into two lists, colors the
' selected console message, and toggles full screen, private mode and the page info panel.
' SearchSelectText_Click loads the selection into WebControlMAINLB and usually also sends
' WebbrowserEDITOR to a matching address. When that hidden browser completes a page while StopBool
' is True, WebBrowserEDITOR_DocumentCompleted fills the lists and counters, then clears StopBool.
' State is shared with Form1 through its search engine selector, its layout controls and
' PrivateModeEnabled.
Imports DevComponents.DotNetBar
Imports FastColoredTextBoxNS
Imports Awesomium.Windows.Forms
Imports Awesomium.Core
Imports Awesomium.Windows.Forms.Plugin
Imports System.IO

Partial Public Class NewTab
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Harvests the hidden browser's finished page. It copies the raw HTML into
    ''' FastColoredTextBox1, lists every link href and every element src that contains a dot, and
    ''' shows the two counts. It then swaps in a placeholder page, and does nothing at all unless
    ''' StopBool is True.
    ''' </summary>
    Private Sub WebBrowserEDITOR_DocumentCompleted(sender As System.Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
        If StopBool = True Then
            Me.ListBoxGetIMAGES.Items.Clear()
            Me.ListBoxGetURLS.Items.Clear()
            FastColoredTextBox1.Text = WebbrowserEDITOR.DocumentText
            ' An exception in either loop ends harvesting quietly. Whatever was added before it
            ' stays in the lists, and the counters below still run and show those partial totals.
            Try
                For Each link As HtmlElement In WebbrowserEDITOR.Document.Links
                    ListBoxGetURLS.Items.Add(link.GetAttribute("href"))
                Next
                ' Document.All visits every element, not just images, so scripts, frames and other
                ' tags with a src are gathered too. For example, src="app.js" is listed, while
                ' src="logo" has no dot and is skipped.
                For Each Item As HtmlElement In WebbrowserEDITOR.Document.All
                    If Item.GetAttribute("src").ToLower().Contains(".") Then
                        ListBoxGetIMAGES.Items.Add(Item.GetAttribute("src"))
                    End If
                Next
            Catch ex As Exception

            End Try
            ' Counts are read after the Try block, so they match exactly what ended up in the
            ' lists.
            INFOlinks.Text = ListBoxGetURLS.Items.Count.ToString
            INFOimages.Text = ListBoxGetIMAGES.Items.Count.ToString
            ButtonItem19.Enabled = True
            ' Assigning DocumentText loads a new document into the hidden browser. StopBool is
            ' cleared next so that the completion of this placeholder page does not wipe the lists
            ' and replace the editor text with the placeholder.
            WebbrowserEDITOR.DocumentText = "Nothing Here"
            StopBool = False
        End If
    End Sub
    Private Sub WebBrowserEDITOR_Navigated(sender As System.Object, e As System.Windows.Forms.WebBrowserNavigatedEventArgs)
    End Sub

    ''' <summary>
    ''' When the selection is cleared, SelectedItem is Nothing and ToString throws. The catch sends
    ''' focus back to the list and leaves SelectedConsoleMsg showing the last message.
    ''' </summary>
    Private Sub ListBox1_SelectedValueChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedValueChanged
        Try
            SelectedConsoleMsg.Text = ListBox1.SelectedItem.ToString
        Catch ex As Exception
            ListBox1.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' The test is a case-sensitive substring match. "Error: timeout" turns red, while "error:
    ''' timeout" and "Warning" stay dim gray.
    ''' </summary>
    Private Sub SelectedConsoleMsg_TextChanged(sender As Object, e As EventArgs) Handles SelectedConsoleMsg.TextChanged
        If SelectedConsoleMsg.Text.Contains("Error") Then
            SelectedConsoleMsg.ForeColor = Color.Red
        Else
            SelectedConsoleMsg.ForeColor = Color.DimGray
        End If
    End Sub
    Private Sub SearchSelectText_Click(sender As System.Object, e As System.EventArgs) Handles SearchSelectText.Click
        ' qcexpand is hidden before any check runs, so it closes even when the text is blocked or
        ' the navigation fails.
        qcexpand.Hide()
        Try
            ' A blocked selection only shows the panel and the blocked icon. Neither browser
            ' navigates, and DropDownPanel is left untouched.
            If BlockUrls.IsBlocked(WebControlMAINLB.Selection.Text) Then
                BlockedURLpanel.Show()
                PictureBox1.Image = My.Resources.blocked_medium
            Else
                ' about: is matched at the start and the other two anywhere in the text. When one
                ' matches, the selection is loaded as an address and the search-engine branches
                ' below are never reached.
                If WebControlMAINLB.Selection.Text.StartsWith("about:") Then
                    ' In these three direct-load branches, only WebControlMAINLB is given the
                    ' address. WebbrowserEDITOR is not navigated and DropDownPanel is not hidden.
                    WebControlMAINLB.Source = New Uri(WebControlMAINLB.Selection.Text)
                Else
                    If WebControlMAINLB.Selection.Text.Contains("file:///") Then
                        WebControlMAINLB.Source = New Uri(WebControlMAINLB.Selection.Text)
                    Else
                        If WebControlMAINLB.Selection.Text.Contains("javascript:") Then
                            WebControlMAINLB.Source = New Uri(WebControlMAINLB.Selection.Text)
                        Else
                            If Form1.SearchEngineSelect.Text = "Google Search" Then
                                If WebControlMAINLB.Selection.Text.Contains(".") Then
                                    ' A space means the text is a phrase even if it has a dot. For
                                    ' example, "node.js tutorial" is searched rather than opened.
                                    If WebControlMAINLB.Selection.Text.Contains(" ") Then
                                        ' EscapeDataString makes the text safe to put in the
                                        ' query. For example, "c# tips" becomes "c%23%20tips". The
                                        ' same escaped query is sent to both browsers.
                                        WebControlMAINLB.Source = New Uri("http://www.google.com/#q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                        WebbrowserEDITOR.Navigate("http://www.google.com/#q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                        DropDownPanel.Hide()
                                    Else
                                        If WebControlMAINLB.Selection.Text.Contains("http://") OrElse WebControlMAINLB.Selection.Text.Contains("https://") Then
                                            WebControlMAINLB.Source = New Uri(WebControlMAINLB.Selection.Text)
                                            WebbrowserEDITOR.Navigate(WebControlMAINLB.Selection.Text)
                                            DropDownPanel.Hide()
                                        Else
                                            WebControlMAINLB.Source = New Uri("http://" & WebControlMAINLB.Selection.Text)
                                            WebbrowserEDITOR.Navigate(WebControlMAINLB.Selection.Text)
                                            DropDownPanel.Hide()
                                        End If
                                    End If
                                Else
                                    WebControlMAINLB.Source = New Uri("http://www.google.com/#q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                    WebbrowserEDITOR.Navigate("http://www.google.com/#q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                    DropDownPanel.Hide()
                                End If
                            Else
                                ' The Yahoo branch applies the same dot, space and scheme rules as
                                ' the Google branch. Only the search address, which ends in q=,
                                ' differs.
                                If Form1.SearchEngineSelect.Text = "Yahoo Search" Then
                                    If WebControlMAINLB.Selection.Text.Contains(".") Then
                                        If WebControlMAINLB.Selection.Text.Contains(" ") Then
                                            ' The escaped text is appended directly after q=, so
                                            ' "a b.c" becomes ...search?&q=a%20b.c.
                                            WebControlMAINLB.Source = New Uri("http://search.yahoo.com/search?&q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                            WebbrowserEDITOR.Navigate("http://search.yahoo.com/search?&q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                            DropDownPanel.Hide()
                                        Else
                                            If WebControlMAINLB.Selection.Text.Contains("http://") OrElse WebControlMAINLB.Selection.Text.Contains("https://") Then
                                                WebControlMAINLB.Source = New Uri(WebControlMAINLB.Selection.Text)
                                                WebbrowserEDITOR.Navigate(WebControlMAINLB.Selection.Text)
                                                DropDownPanel.Hide()
                                            Else
                                                WebControlMAINLB.Source = New Uri("http://" & WebControlMAINLB.Selection.Text)
                                                WebbrowserEDITOR.Navigate(WebControlMAINLB.Selection.Text)
                                                DropDownPanel.Hide()
                                            End If
                                        End If
                                    Else
                                        ' Dotless text is searched on Yahoo. Both browsers receive
                                        ' the same search address.
                                        WebControlMAINLB.Source = New Uri("http://search.yahoo.com/search?&q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                        WebbrowserEDITOR.Navigate("http://search.yahoo.com/search?&q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                        DropDownPanel.Hide()
                                    End If
                                Else
                                    ' The Bing branch follows the same address-or-search rules.
                                    ' Queries are appended after search?q=.
                                    If Form1.SearchEngineSelect.Text = "Bing Search" Then
                                        If WebControlMAINLB.Selection.Text.Contains(".") Then
                                            If WebControlMAINLB.Selection.Text.Contains(" ") Then
                                                WebControlMAINLB.Source = New Uri("http://www.bing.com/search?q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                                WebbrowserEDITOR.Navigate("http://www.bing.com/search?q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                                DropDownPanel.Hide()
                                            Else
                                                If WebControlMAINLB.Selection.Text.Contains("http://") OrElse WebControlMAINLB.Selection.Text.Contains("https://") Then
                                                    WebControlMAINLB.Source = New Uri(WebControlMAINLB.Selection.Text)
                                                    WebbrowserEDITOR.Navigate(WebControlMAINLB.Selection.Text)
                                                    DropDownPanel.Hide()
                                                Else
                                                    WebControlMAINLB.Source = New Uri("http://" & WebControlMAINLB.Selection.Text)
                                                    WebbrowserEDITOR.Navigate(WebControlMAINLB.Selection.Text)
                                                    DropDownPanel.Hide()
                                                End If
                                            End If
                                        Else
                                            ' Dotless text becomes a Bing search in both browsers.
                                            WebControlMAINLB.Source = New Uri("http://www.bing.com/search?q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                            WebbrowserEDITOR.Navigate("http://www.bing.com/search?q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                            DropDownPanel.Hide()
                                        End If
                                    Else
                                        ' The engine name here is "Ask" exactly, without the word
                                        ' Search used by most of the other entries. The rules are
                                        ' the same.
                                        If Form1.SearchEngineSelect.Text = "Ask" Then
                                            If WebControlMAINLB.Selection.Text.Contains(".") Then
                                                If WebControlMAINLB.Selection.Text.Contains(" ") Then
                                                    WebControlMAINLB.Source = New Uri("http://www.ask.com/web?q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                                    WebbrowserEDITOR.Navigate("http://www.ask.com/web?q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                                    DropDownPanel.Hide()
                                                Else
                                                    If WebControlMAINLB.Selection.Text.Contains("http://") OrElse WebControlMAINLB.Selection.Text.Contains("https://") Then
                                                        WebControlMAINLB.Source = New Uri(WebControlMAINLB.Selection.Text)
                                                        WebbrowserEDITOR.Navigate(WebControlMAINLB.Selection.Text)
                                                        DropDownPanel.Hide()
                                                    Else
                                                        WebControlMAINLB.Source = New Uri("http://" & WebControlMAINLB.Selection.Text)
                                                        WebbrowserEDITOR.Navigate(WebControlMAINLB.Selection.Text)
                                                        DropDownPanel.Hide()
                                                    End If
                                                End If
                                            Else
                                                ' Dotless text becomes an Ask search in both
                                                ' browsers.
                                                WebControlMAINLB.Source = New Uri("http://www.ask.com/web?q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                                WebbrowserEDITOR.Navigate("http://www.ask.com/web?q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                                DropDownPanel.Hide()
                                            End If
                                        Else
                                            ' The name must be "Amazon" exactly. The Amazon base
                                            ' address already contains an escaped %3D, and the
                                            ' selected text is appended after field-keywords=.
                                            If Form1.SearchEngineSelect.Text = "Amazon" Then
                                                If WebControlMAINLB.Selection.Text.Contains(".") Then
                                                    If WebControlMAINLB.Selection.Text.Contains(" ") Then
                                                        ' Text with a dot and a space, such as "usb 3.0
                                                        ' cable", is escaped and appended as the product
                                                        ' search keywords.
                                                        WebControlMAINLB.Source = New Uri("http://www.amazon.com/s/ref=nb_sb_noss?url=search-alias%3Daps&field-keywords=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                                        WebbrowserEDITOR.Navigate("http://www.amazon.com/s/ref=nb_sb_noss?url=search-alias%3Daps&field-keywords=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                                        DropDownPanel.Hide()
                                                    Else
                                                        If WebControlMAINLB.Selection.Text.Contains("http://") OrElse WebControlMAINLB.Selection.Text.Contains("https://") Then
                                                            WebControlMAINLB.Source = New Uri(WebControlMAINLB.Selection.Text)
                                                            WebbrowserEDITOR.Navigate(WebControlMAINLB.Selection.Text)
                                                            DropDownPanel.Hide()
                                                        Else
                                                            WebControlMAINLB.Source = New Uri("http://" & WebControlMAINLB.Selection.Text)
                                                            WebbrowserEDITOR.Navigate(WebControlMAINLB.Selection.Text)
                                                            DropDownPanel.Hide()
                                                        End If
                                                    End If
                                                Else
                                                    ' Dotless text becomes an Amazon product search in
                                                    ' both browsers.
                                                    WebControlMAINLB.Source = New Uri("http://www.amazon.com/s/ref=nb_sb_noss?url=search-alias%3Daps&field-keywords=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                                    WebbrowserEDITOR.Navigate("http://www.amazon.com/s/ref=nb_sb_noss?url=search-alias%3Daps&field-keywords=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                                    DropDownPanel.Hide()
                                                End If
                                            Else
                                                ' The Facebook branch uses an https search address,
                                                ' with the query appended after q=. Address-like
                                                ' text is still loaded through the shared rules.
                                                If Form1.SearchEngineSelect.Text = "Facebook Search" Then
                                                    If WebControlMAINLB.Selection.Text.Contains(".") Then
                                                        If WebControlMAINLB.Selection.Text.Contains(" ") Then
                                                            WebControlMAINLB.Source = New Uri("https://www.facebook.com/search/results.php?init=quick&q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                                            WebbrowserEDITOR.Navigate("https://www.facebook.com/search/results.php?init=quick&q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                                            DropDownPanel.Hide()
                                                        Else
                                                            If WebControlMAINLB.Selection.Text.Contains("http://") OrElse WebControlMAINLB.Selection.Text.Contains("https://") Then
                                                                WebControlMAINLB.Source = New Uri(WebControlMAINLB.Selection.Text)
                                                                WebbrowserEDITOR.Navigate(WebControlMAINLB.Selection.Text)
                                                                DropDownPanel.Hide()
                                                            Else
                                                                WebControlMAINLB.Source = New Uri("http://" & WebControlMAINLB.Selection.Text)
                                                                WebbrowserEDITOR.Navigate(WebControlMAINLB.Selection.Text)
                                                                DropDownPanel.Hide()
                                                            End If
                                                        End If
                                                    Else
                                                        ' Dotless text becomes a Facebook search in both
                                                        ' browsers.
                                                        WebControlMAINLB.Source = New Uri("https://www.facebook.com/search/results.php?init=quick&q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                                        WebbrowserEDITOR.Navigate("https://www.facebook.com/search/results.php?init=quick&q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                                        DropDownPanel.Hide()
                                                    End If
                                                Else
                                                    ' The Twitter branch applies the same rules, with
                                                    ' the query appended after search?q= on an https
                                                    ' address.
                                                    If Form1.SearchEngineSelect.Text = "Twitter Search" Then
                                                        If WebControlMAINLB.Selection.Text.Contains(".") Then
                                                            If WebControlMAINLB.Selection.Text.Contains(" ") Then
                                                                WebControlMAINLB.Source = New Uri("https://twitter.com/search?q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                                                WebbrowserEDITOR.Navigate("https://twitter.com/search?q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                                                DropDownPanel.Hide()
                                                            Else
                                                                If WebControlMAINLB.Selection.Text.Contains("http://") OrElse WebControlMAINLB.Selection.Text.Contains("https://") Then
                                                                    WebControlMAINLB.Source = New Uri(WebControlMAINLB.Selection.Text)
                                                                    WebbrowserEDITOR.Navigate(WebControlMAINLB.Selection.Text)
                                                                    DropDownPanel.Hide()
                                                                Else
                                                                    WebControlMAINLB.Source = New Uri("http://" & WebControlMAINLB.Selection.Text)
                                                                    WebbrowserEDITOR.Navigate(WebControlMAINLB.Selection.Text)
                                                                    DropDownPanel.Hide()
                                                                End If
                                                            End If
                                                        Else
                                                            ' Dotless text becomes a Twitter search in both
                                                            ' browsers.
                                                            WebControlMAINLB.Source = New Uri("https://twitter.com/search?q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                                            WebbrowserEDITOR.Navigate("https://twitter.com/search?q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                                            DropDownPanel.Hide()
                                                        End If
                                                    Else
                                                        ' This fallback covers every selector text not
                                                        ' matched above, including an empty selection.
                                                        ' Searches go to the google.com.au address, while
                                                        ' address-like text is handled as in the other
                                                        ' branches.
                                                        If WebControlMAINLB.Selection.Text.Contains(".") Then
                                                            If WebControlMAINLB.Selection.Text.Contains(" ") Then
                                                                WebControlMAINLB.Source = New Uri("https://www.google.com.au/search?&q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                                                WebbrowserEDITOR.Navigate("https://www.google.com.au/search?&q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                                                DropDownPanel.Hide()
                                                            Else
                                                                If WebControlMAINLB.Selection.Text.Contains("http://") OrElse WebControlMAINLB.Selection.Text.Contains("https://") Then
                                                                    WebControlMAINLB.Source = New Uri(WebControlMAINLB.Selection.Text)
                                                                    WebbrowserEDITOR.Navigate(WebControlMAINLB.Selection.Text)
                                                                    DropDownPanel.Hide()
                                                                Else
                                                                    WebControlMAINLB.Source = New Uri("http://" & WebControlMAINLB.Selection.Text)
                                                                    WebbrowserEDITOR.Navigate(WebControlMAINLB.Selection.Text)
                                                                    DropDownPanel.Hide()
                                                                End If
                                                            End If
                                                        Else
                                                            ' Dotless text becomes a search on the fallback
                                                            ' address in both browsers.
                                                            WebControlMAINLB.Source = New Uri("https://www.google.com.au/search?&q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                                            WebbrowserEDITOR.Navigate("https://www.google.com.au/search?&q=" & Uri.EscapeDataString(WebControlMAINLB.Selection.Text))
                                                            DropDownPanel.Hide()
                                                        End If

                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Toggles full screen. The button's Checked state records which mode is active, so each click
    ''' calls the opposite Form1 method and flips Checked. In full screen, WebControlMAINLB switches
    ''' to offscreen rendering, and Window mode is restored when leaving it.
    ''' </summary>
    Private Sub ButtonItem32_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem32.Click
        If ButtonItem32.Checked = False Then
            Form1.FullScreenModeYES()
            ButtonItem32.Checked = True
            WebControlMAINLB.ViewType = WebViewType.Offscreen
        Else
            Form1.FullScreenModeNO()
            ButtonItem32.Checked = False
            WebControlMAINLB.ViewType = WebViewType.Window
        End If
    End Sub
    ''' <summary>
    ''' Closes Form1 from within the tab.
    ''' </summary>
    Private Sub ButtonItem8_Click(sender As Object, e As EventArgs) Handles ButtonItem8.Click
        Form1.Close()
    End Sub
    ''' <summary>
    ''' Clicking PanelEx2 closes the page info panel.
    ''' </summary>
    Private Sub PanelEx2_Click(sender As System.Object, e As System.EventArgs) Handles PanelEx2.Click
        PageInfoPanel.Hide()
    End Sub
    ''' <summary>
    ''' The panel is shown before page information is requested from WebControlMAINLB.
    ''' </summary>
    Private Sub ButtonItem23_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem23.Click
        PageInfoPanel.Show()
        WebControlMAINLB.RequestPageInfo()
    End Sub
    ''' <summary>
    ''' The drop-down panel is closed first so that it and the page info panel are not shown
    ''' together. The page info panel then toggles.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
        If DropDownPanel.Visible = True Then
            DropDownPanel.Hide()
        End If
        If Not PageInfoPanel.Visible = True Then
            PageInfoPanel.Show()
        Else
            PageInfoPanel.Hide()
        End If
    End Sub
    ''' <summary>
    ''' Toggles private mode on Form1. Turning it on shifts Button2 right by 190 pixels and moves
    ''' PictureBox12 right by 190 while shrinking it by 190, which keeps its right edge fixed. For
    ''' example, X 300 and width 600 become X 490 and width 410.
    ''' </summary>
    Private Sub ButtonItem14_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem14.Click
        ' All moves are relative, so the on and off steps must alternate for Form1's layout to
        ' return to its starting point. ButtonItem14.Checked is the only record of which step ran
        ' last.
        If ButtonItem14.Checked = False Then
            Form1.Button2.Location = New Point(Form1.Button2.Location.X + 190, Form1.Button2.Location.Y)
            Form1.PictureBox12.Size = New System.Drawing.Size(Form1.PictureBox12.Size.Width - 190, Form1.PictureBox12.Size.Height)
            Form1.PictureBox12.Location = New Point(Form1.PictureBox12.Location.X + 190, Form1.PictureBox12.Location.Y)
            Form1.PrivateModeLabel.Visible = True
            ' Form1.PrivateModeEnabled is set together with the visible label, so the flag and the
            ' label always change as a pair.
            Form1.PrivateModeEnabled = True
            ButtonItem14.Checked = True
        Else
            If ButtonItem14.Checked = True Then
                ' Undoing private mode reverses each 190-pixel change. In the example above,
                ' PictureBox12 goes from X 490 and width 410 back to X 300 and width 600, and the
                ' label and flag are cleared.
                Form1.Button2.Location = New Point(Form1.Button2.Location.X - 190, Form1.Button2.Location.Y)
                Form1.PictureBox12.Size = New System.Drawing.Size(Form1.PictureBox12.Size.Width + 190, Form1.PictureBox12.Size.Height)
                Form1.PictureBox12.Location = New Point(Form1.PictureBox12.Location.X - 190, Form1.PictureBox12.Location.Y)
                Form1.PrivateModeLabel.Visible = False
                Form1.PrivateModeEnabled = False
                ButtonItem14.Checked = False
            End If
        End If
    End Sub
End Class
