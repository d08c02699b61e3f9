Imports Awesomium.Windows.Forms
Imports Awesomium
Imports Awesomium.Core
Imports System
Imports System.IO
Imports Microsoft.WindowsAPICodePack.Shell


Partial Public Class NewTab
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Animator used by this tab to slide panels in and out. ButtonItem18 hides DeveloperTools with
    ''' it, the page-source menu item shows DeveloperTools with it, and PanelEx7 hides
    ''' TrustedBrowserPage with it.
    ''' </summary>
    Public WithEvents Animator1 As AnimatorNS.Animator
    ''' <summary>
    ''' The visible page of the tab. The address box sets its Source, and its Selection is read for
    ''' speech. Its Zoom is polled by ZoomTimer, the editor text is loaded into it while CanEditHTML
    ''' is True, and its WindowClose event closes the tab that holds it.
    ''' </summary>
    Public WithEvents WebControlMAINLB As Awesomium.Windows.Forms.WebControl

    Private Sub TextBoxDropDown1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBoxDropDown1.KeyDown
        ' Any exception thrown below is swallowed, so that Enter press does nothing further. A
        ' malformed address makes New Uri throw before either browser is told to navigate. A
        ' failure after Source is set leaves the visible page changed and WebbrowserEDITOR
        ' unchanged.
        Try
            ' Every other key passes through untouched, so normal typing in the box is not
            ' affected.
            If e.KeyCode = Keys.Enter Then


                ' A blocked address navigates nothing. Its branch does not suppress the key or
                ' hide the drop-down, so both stay as they were, and the block panel and icon are
                ' shown instead.
                If BlockUrls.IsBlocked(TextBoxDropDown1.Text) Then
                    BlockedURLpanel.Show()
                    PictureBox1.Image = My.Resources.blocked_medium
                ElseIf TextBoxDropDown1.Text.StartsWith("about:") Then
                    WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                ElseIf TextBoxDropDown1.Text.Contains("file:///") Then
                    WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                ElseIf TextBoxDropDown1.Text.Contains("javascript:") Then
                    WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                ElseIf Form1.SearchEngineSelect.Text = "Google Search" Then
                    ' A dot is what marks the text as a possible address. Text without one, such
                    ' as "weather today", skips straight to the search branch further down.
                    If TextBoxDropDown1.Text.Contains(".") Then
                        If TextBoxDropDown1.Text.Contains(" ") Then
                            ' The typed text is appended URL-encoded. Each
                            ' successful branch sets the Awesomium source first, then sends the
                            ' hidden WebbrowserEDITOR to a matching address.
                            WebControlMAINLB.Source = New Uri("http://www.google.com/#q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                            ' The hidden browser gets the same encoded query URL, so both controls
                            ' end up on the same results page.
                            WebbrowserEDITOR.Navigate("http://www.google.com/#q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                            ' Suppressing the key press keeps the Enter from reaching the text box
                            ' after navigation has started.
                            e.SuppressKeyPress = True
                            ' Clearing the selection and hiding the suggestions ends the edit.
                            ' Each branch that navigates repeats these three steps.
                            TextBoxDropDown1.DeselectAll()
                            DropDownPanel.Hide()
                        Else
                            ' The scheme is matched anywhere in the text, not only at the start.
                            ' Whenever it is found, the text is passed on unchanged.
                            If TextBoxDropDown1.Text.Contains("http://") Then
                                WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                                ' Here both controls receive exactly the typed text.
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()
                            ElseIf TextBoxDropDown1.Text.Contains("https://") Then
                                WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()
                            Else
                                WebControlMAINLB.Source = New Uri("http://" & TextBoxDropDown1.Text)
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()

                            End If
                        End If
                    Else
                        WebControlMAINLB.Source = New Uri("http://www.google.com/#q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                        WebbrowserEDITOR.Navigate("http://www.google.com/#q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                        e.SuppressKeyPress = True
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    End If
                ElseIf Form1.SearchEngineSelect.Text = "Yahoo Search" Then
                    If TextBoxDropDown1.Text.Contains(".") Then
                        If TextBoxDropDown1.Text.Contains(" ") Then
                            ' The typed text is escaped and appended as the q parameter of the
                            ' Yahoo search URL, for both controls.
                            WebControlMAINLB.Source = New Uri("http://search.yahoo.com/search?&q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                            WebbrowserEDITOR.Navigate("http://search.yahoo.com/search?&q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                            e.SuppressKeyPress = True
                            TextBoxDropDown1.DeselectAll()
                            DropDownPanel.Hide()
                        Else
                            If TextBoxDropDown1.Text.Contains("http://") Then
                                WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()
                            ElseIf TextBoxDropDown1.Text.Contains("https://") Then
                                WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()
                            Else
                                ' As in the Google branch, the prefix is added for the visible
                                ' page only.
                                WebControlMAINLB.Source = New Uri("http://" & TextBoxDropDown1.Text)
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()

                            End If
                        End If
                    Else
                        WebControlMAINLB.Source = New Uri("http://search.yahoo.com/search?&q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                        WebbrowserEDITOR.Navigate("http://search.yahoo.com/search?&q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                        e.SuppressKeyPress = True
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    End If
                ElseIf Form1.SearchEngineSelect.Text = "Bing Search" Then
                    ' The Bing branch repeats the same decision tree, with its own search URL.
                    If TextBoxDropDown1.Text.Contains(".") Then
                        If TextBoxDropDown1.Text.Contains(" ") Then
                            ' A dotted phrase with a space, such as "node.js tutorial", is sent to
                            ' Bing as a query rather than opened as an address.
                            WebControlMAINLB.Source = New Uri("http://www.bing.com/search?q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                            WebbrowserEDITOR.Navigate("http://www.bing.com/search?q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                            e.SuppressKeyPress = True
                            TextBoxDropDown1.DeselectAll()
                            DropDownPanel.Hide()
                        Else
                            If TextBoxDropDown1.Text.Contains("http://") Then
                                WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()
                            ElseIf TextBoxDropDown1.Text.Contains("https://") Then
                                WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()
                            Else
                                WebControlMAINLB.Source = New Uri("http://" & TextBoxDropDown1.Text)
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()

                            End If
                        End If
                    Else
                        WebControlMAINLB.Source = New Uri("http://www.bing.com/search?q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                        WebbrowserEDITOR.Navigate("http://www.bing.com/search?q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                        e.SuppressKeyPress = True
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    End If
                ElseIf Form1.SearchEngineSelect.Text = "Ask" Then
                    ' The Ask branch again differs only in the search URL. Its address handling is
                    ' the same as for the other engines.
                    If TextBoxDropDown1.Text.Contains(".") Then
                        If TextBoxDropDown1.Text.Contains(" ") Then
                            WebControlMAINLB.Source = New Uri("http://www.ask.com/web?q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                            WebbrowserEDITOR.Navigate("http://www.ask.com/web?q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                            e.SuppressKeyPress = True
                            TextBoxDropDown1.DeselectAll()
                            DropDownPanel.Hide()
                        Else
                            If TextBoxDropDown1.Text.Contains("http://") Then
                                WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()
                            ElseIf TextBoxDropDown1.Text.Contains("https://") Then
                                WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()
                            Else
                                WebControlMAINLB.Source = New Uri("http://" & TextBoxDropDown1.Text)
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()

                            End If
                        End If
                    Else
                        WebControlMAINLB.Source = New Uri("http://www.ask.com/web?q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                        WebbrowserEDITOR.Navigate("http://www.ask.com/web?q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                        e.SuppressKeyPress = True
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    End If
                ElseIf Form1.SearchEngineSelect.Text = "Amazon" Then
                    ' The Amazon branch keeps the same structure as the others. The typed text is
                    ' searched as product keywords.
                    If TextBoxDropDown1.Text.Contains(".") Then
                        If TextBoxDropDown1.Text.Contains(" ") Then
                            ' The escaped text is appended after field-keywords. The fixed part of
                            ' the URL already carries its own escaped characters, so only the
                            ' user's text is escaped here.
                            WebControlMAINLB.Source = New Uri("http://www.amazon.com/s/ref=nb_sb_noss?url=search-alias%3Daps&field-keywords=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                            WebbrowserEDITOR.Navigate("http://www.amazon.com/s/ref=nb_sb_noss?url=search-alias%3Daps&field-keywords=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                            e.SuppressKeyPress = True
                            TextBoxDropDown1.DeselectAll()
                            DropDownPanel.Hide()
                        Else
                            If TextBoxDropDown1.Text.Contains("http://") Then
                                WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()
                            ElseIf TextBoxDropDown1.Text.Contains("https://") Then
                                WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()
                            Else
                                WebControlMAINLB.Source = New Uri("http://" & TextBoxDropDown1.Text)
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()
                            End If
                        End If
                    Else
                        WebControlMAINLB.Source = New Uri("http://www.amazon.com/s/ref=nb_sb_noss?url=search-alias%3Daps&field-keywords=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                        WebbrowserEDITOR.Navigate("http://www.amazon.com/s/ref=nb_sb_noss?url=search-alias%3Daps&field-keywords=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                        e.SuppressKeyPress = True
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    End If
                ElseIf Form1.SearchEngineSelect.Text = "Facebook Search" Then
                    If TextBoxDropDown1.Text.Contains(".") Then
                        If TextBoxDropDown1.Text.Contains(" ") Then
                            ' The escaped text goes into the q parameter after init=quick.
                            WebControlMAINLB.Source = New Uri("https://www.facebook.com/search/results.php?init=quick&q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                            WebbrowserEDITOR.Navigate("https://www.facebook.com/search/results.php?init=quick&q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                            e.SuppressKeyPress = True
                            TextBoxDropDown1.DeselectAll()
                            DropDownPanel.Hide()
                        Else
                            If TextBoxDropDown1.Text.Contains("http://") Then
                                WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()
                            ElseIf TextBoxDropDown1.Text.Contains("https://") Then
                                WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()
                            Else
                                WebControlMAINLB.Source = New Uri("http://" & TextBoxDropDown1.Text)
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()
                            End If
                        End If
                    Else
                        WebControlMAINLB.Source = New Uri("https://www.facebook.com/search/results.php?init=quick&q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                        WebbrowserEDITOR.Navigate("https://www.facebook.com/search/results.php?init=quick&q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                        e.SuppressKeyPress = True
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    End If
                ElseIf Form1.SearchEngineSelect.Text = "Twitter Search" Then
                    ' The Twitter branch again follows the same pattern, with an https search URL.
                    If TextBoxDropDown1.Text.Contains(".") Then
                        If TextBoxDropDown1.Text.Contains(" ") Then
                            WebControlMAINLB.Source = New Uri("https://twitter.com/search?q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                            WebbrowserEDITOR.Navigate("https://twitter.com/search?q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                            e.SuppressKeyPress = True
                            TextBoxDropDown1.DeselectAll()
                            DropDownPanel.Hide()
                        Else
                            If TextBoxDropDown1.Text.Contains("http://") Then
                                WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()
                            ElseIf TextBoxDropDown1.Text.Contains("https://") Then
                                WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()
                            Else
                                WebControlMAINLB.Source = New Uri("http://" & TextBoxDropDown1.Text)
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()
                            End If
                        End If
                    Else
                        WebControlMAINLB.Source = New Uri("https://twitter.com/search?q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                        WebbrowserEDITOR.Navigate("https://twitter.com/search?q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                        e.SuppressKeyPress = True
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    End If
                Else
                    If TextBoxDropDown1.Text.Contains(".") Then
                        If TextBoxDropDown1.Text.Contains(" ") Then
                            WebControlMAINLB.Source = New Uri("https://www.google.com.au/search?&q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                            WebbrowserEDITOR.Navigate("https://www.google.com.au/search?&q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                            e.SuppressKeyPress = True
                            TextBoxDropDown1.DeselectAll()
                            DropDownPanel.Hide()
                        Else
                            If TextBoxDropDown1.Text.Contains("http://") Then
                                WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()
                            ElseIf TextBoxDropDown1.Text.Contains("https://") Then
                                WebControlMAINLB.Source = New Uri(TextBoxDropDown1.Text)
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()
                            Else
                                WebControlMAINLB.Source = New Uri("http://" & TextBoxDropDown1.Text)
                                WebbrowserEDITOR.Navigate(TextBoxDropDown1.Text)
                                e.SuppressKeyPress = True
                                TextBoxDropDown1.DeselectAll()
                                DropDownPanel.Hide()
                            End If
                        End If
                    Else
                        WebControlMAINLB.Source = New Uri("https://www.google.com.au/search?&q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                        WebbrowserEDITOR.Navigate("https://www.google.com.au/search?&q=" & Uri.EscapeDataString(TextBoxDropDown1.Text))
                        e.SuppressKeyPress = True
                        TextBoxDropDown1.DeselectAll()
                        DropDownPanel.Hide()
                    End If

                End If

            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Runs when the tab is first shown.
    ''' </summary>
    Private Sub NewTab_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' AutoUpdatePeriod is set on the shared WebCore, so each tab that loads writes the same
        ' value for the whole process.
        WebCore.AutoUpdatePeriod = 1
        ' This timeout applies only to this tab's Awesomium control.
        WebControlMAINLB.SynchronousMessageTimeout = 10
        ' WebbrowserEDITOR must already be assigned when this runs. This method only configures it
        ' and never creates it. It is kept hidden, so its DocumentCompleted and Navigated handlers
        ' are its only visible effect.
        WebbrowserEDITOR.Visible = False
        ' These handlers are attached in Load. If Load were raised again on the same control, each
        ' event would run its handler twice.
        AddHandler WebbrowserEDITOR.DocumentCompleted, AddressOf Me.WebBrowserEDITOR_DocumentCompleted
        AddHandler WebbrowserEDITOR.Navigated, AddressOf Me.WebBrowserEDITOR_Navigated
        ' WebCore is shared across all tabs. Every tab that loads adds its own handler to the same
        ' DownloadBegin event, and nothing here removes it.
        AddHandler WebCore.DownloadBegin, AddressOf Me.OnDownloadBegin
        ' Script error dialogs, dropping files onto the control and its own context menu are all
        ' turned off, so the hidden editor browser never interacts with the user.
        WebbrowserEDITOR.ScriptErrorsSuppressed = True
        WebbrowserEDITOR.AllowWebBrowserDrop = False
        WebbrowserEDITOR.IsWebBrowserContextMenuEnabled = False
        ' CoInternetSetFeatureEnabled changes settings of the Internet Explorer engine that the
        ' WinForms WebBrowser uses. It does not affect the Awesomium control.
        CoInternetSetFeatureEnabled(DISABLE_SOUNDS, SET_FEATURE_ON_PROCESS, True)
        Dim w As New WebPreferences()
        w.Plugins = True
        ' The check mark copies the private mode flag only once, at load. A later change to
        ' Form1.PrivateModeEnabled is not reflected here.
        If Form1.PrivateModeEnabled = True Then
            ButtonItem14.Checked = True
        Else
            ButtonItem14.Checked = False
        End If

        ' Every tab assigns the same Form1.ListBoxItem instance, not a copy of it.
        ControlContainerItem1.Control = Form1.ListBoxItem


    End Sub

    ''' <summary>
    ''' Closing the developer tools clears both lists before the panel is hidden, so reopening it
    ''' starts with empty lists. Resetting CanEditHTML puts the tab back to its default state.
    ''' </summary>
    Private Sub ButtonItem18_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem18.Click
        ' The two lists are filled while the developer tools are open. Clearing them here is what
        ' makes reopening start empty.
        ListBoxGetIMAGES.Items.Clear()
        ListBoxGetURLS.Items.Clear()
        ' This undoes the page-source menu item, which makes ExpandableSplitter1 visible and shows
        ' DeveloperTools through Animator1.
        ExpandableSplitter1.Hide()
        Animator1.Hide(Me.DeveloperTools, False, Nothing)
        ' With CanEditHTML False, FastColoredTextBox1 key presses no longer stop the page and load
        ' the editor text into it. Typing in the editor then leaves the visible page alone.
        CanEditHTML = False
    End Sub


End Class
