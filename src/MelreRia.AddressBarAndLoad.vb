' Runs the browser window's address box, back and forward buttons, tab creation, page load events
' and bookmark list for the MelreRia form. Pressing Enter in the address box first checks the text
' with BlockUrls, then either navigates the selected tab's browser straight to the text or builds
' a search address from it. Blocked attempts and finished page loads are logged as lines in
' ListBox2. Every method finds the active browser as Controls(0) of the selected tab's panel, so
' each tab panel must hold its WebBrowserEx as its first child. Load attaches Done and Loading to
' the first tab's browser, and each new tab attaches them to its own browser, so Done keeps
' titles, icons and the address box current after every load.
Imports System.Security.Permissions
Imports System.Drawing.Drawing2D
Imports System.Drawing.Font
Imports System.Drawing.FontFamily
Imports Microsoft.Win32
Imports System.Net
Imports System.ServiceProcess
Imports System.IO
Imports System.Media.SoundPlayer
Imports System.Management
Imports MelreRia.Priletix.Controls

Partial Public Class MelreRia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each click toggles the track bar: it hides it when it is visible and shows it otherwise.
    ''' </summary>
    Private Sub TextBoxX1_ButtonCustom2Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxX1.ButtonCustom2Click
        If TrackBar1.Visible Then
            TrackBar1.Hide()
        Else
            TrackBar1.Show()
        End If


    End Sub

    ''' <summary>
    ''' Opens the Information form modally, so the main window waits until that form is closed.
    ''' </summary>
    Private Sub TextBoxX1_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxX1.ButtonCustomClick
        Information.ShowDialog()
    End Sub

    ''' <summary>
    ''' Selecting all the text on click lets the next keystroke replace the whole address.
    ''' </summary>
    Private Sub TextBoxX1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxX1.Click
        TextBoxX1.SelectAll()

    End Sub

    ''' <summary>
    ''' Acts only when KeyData is exactly Enter, so Enter with Shift or Ctrl held is ignored. Text
    ''' containing a dot is treated as an address and anything else as a search. A blocked entry
    ''' shows the warning dialog, leaves the text in the box and logs a line to ListBox2.
    ''' </summary>
    Private Sub TextBoxX1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxX1.KeyDown

        If e.KeyData = Keys.Enter Then
            ' The text is kept here because every navigating branch clears the box before it is
            ' added to the autocomplete list below.
            Dim typedText As String = TextBoxX1.Text
            If TextBoxX1.Text.Contains(".") Then
                ' Addresses and keywords are both checked against the same list; an entry
                ' matches whatever the scheme, case or trailing slash typed.
                If BlockUrls.IsBlocked(TextBoxX1.Text) Then
                    ' MessageBox here is a form of this program, not the system message box: its
                    ' TextInsert label and SymbolIcon image are filled before it is shown modally.
                    MessageBox.TextInsert.Text = "This url has been blocked"
                    MessageBox.SymbolIcon.Image = My.Resources.Resources.Status_dialog_warning_icon
                    MessageBox.ShowDialog()
                    ' The time is built by string concatenation of TimeOfDay, so it is formatted
                    ' differently from the TimeSpan form used by Done.
                    ListBox2.Items.Add(TimeOfDay & "   " & "Searched blocked URL" & " - " & TextBoxX1.Text)
                Else
                    ' The address goes to the browser exactly as typed. Clearing the box and
                    ' suppressing the key press keeps the Enter keystroke out of the text box.
                    CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Navigate(TextBoxX1.Text)
                    e.SuppressKeyPress = True
                    TextBoxX1.Clear()

                End If

            ElseIf Not TextBoxX1.Text.Contains(".") Then
                If BlockUrls.IsBlocked(TextBoxX1.Text) Then
                    MessageBox.TextInsert.Text = "This keyword has been blocked"
                    MessageBox.SymbolIcon.Image = My.Resources.Resources.Status_dialog_warning_icon
                    MessageBox.ShowDialog()
                    ListBox2.Items.Add(TimeOfDay & "   " & "Searched blocked keyword" & " - " & TextBoxX1.Text)

                Else
                    ' The search engine is the first checked item in this fixed order. When none
                    ' is checked, nothing is navigated and the box keeps its text.
                    If FlowSearchToolStripMenuItem.Checked Then
                        ' EscapeDataString percent-encodes the query, so "cats & dogs" becomes
                        ' "cats%20%26%20dogs" and the ampersand cannot start a new parameter.
                        CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Navigate("http://search-portal.example/flowsearched.html?q=" & Uri.EscapeDataString(TextBoxX1.Text))
                        e.SuppressKeyPress = True
                        TextBoxX1.Clear()
                    ElseIf GoogleSearchToolStripMenuItem.Checked Then
                        CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Navigate("https://www.google.com.au/search?q=" & Uri.EscapeDataString(TextBoxX1.Text))
                        e.SuppressKeyPress = True
                        TextBoxX1.Clear()
                    ElseIf YahooSearchToolStripMenuItem.Checked Then
                        CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Navigate("http://au.search.yahoo.com/search?p=" & Uri.EscapeDataString(TextBoxX1.Text))
                        e.SuppressKeyPress = True
                        TextBoxX1.Clear()
                    ElseIf AskSearchToolStripMenuItem.Checked Then
                        CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Navigate("http://au.ask.com/web?q=" & Uri.EscapeDataString(TextBoxX1.Text))
                        e.SuppressKeyPress = True
                        TextBoxX1.Clear()
                    ElseIf AOLSearchToolStripMenuItem.Checked Then
                        CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Navigate("http://search.aol.com/aol/search?&q=" & Uri.EscapeDataString(TextBoxX1.Text))
                        e.SuppressKeyPress = True
                        TextBoxX1.Clear()

                    ElseIf HotBotToolStripMenuItem.Checked Then
                        CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Navigate("http://www.hotbot.com/search/web?q=" & Uri.EscapeDataString(TextBoxX1.Text))
                        e.SuppressKeyPress = True
                        TextBoxX1.Clear()

                    ElseIf BingSearchToolStripMenuItem.Checked Then
                        CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Navigate("http://www.bing.com/search?q=" & Uri.EscapeDataString(TextBoxX1.Text))
                        e.SuppressKeyPress = True
                        TextBoxX1.Clear()

                    ElseIf LycosSearchToolStripMenuItem.Checked Then
                        CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Navigate("http://search.lycos.com/web?q=" & Uri.EscapeDataString(TextBoxX1.Text))
                        e.SuppressKeyPress = True
                        TextBoxX1.Clear()
                    End If


                End If

            End If
            ' The text as typed is added, also when a navigating branch has cleared the box.
            TextBoxX1.AutoCompleteCustomSource.Add(typedText)

            ' Navigate returns before the page has loaded, so the title, address and icon read
            ' here can still belong to the previous page until Done runs for the new one.
            Try

                ' Full-screen mode is detected by the menu item's caption. The window title is
                ' left empty in that mode.
                If FullScreenModeToolStripMenuItem.Text = "Exit FullScreen" Then
                    Me.Text = ""
                Else
                    Me.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentTitle & " - MelreRia"
                End If

                TextBoxX1.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Url.ToString()
                ' Any failure from here on, such as a browser with no Url yet, a network error or
                ' a response that is not an image, falls to the Catch and sets the generic page
                ' icon.
                Dim URL As New Uri(TextBoxX1.Text())
                Dim url1 As String = "http://" & URL.Host & "/favicon.ico"
                Dim wr As System.Net.WebRequest
                wr = System.Net.WebRequest.Create(url1)
                ' GetResponse is synchronous, so the interface waits here until the server answers
                ' or the request fails.
                Using response As System.Net.HttpWebResponse = DirectCast(wr.GetResponse(), System.Net.HttpWebResponse)
                    Dim responseStream As System.IO.Stream
                    responseStream = response.GetResponseStream()
                    Dim img As Image
                    img = Image.FromStream(responseStream)
                    TabControl1.SelectedTab.Image = img
                End Using

            Catch ex As Exception
                TabControl1.SelectedTab.Image = My.Resources.Resources.page_world_icon


            End Try
        End If

    End Sub

    ''' <summary>
    ''' Navigates back, then sets the Back and Forward buttons and their menu items from CanGoBack
    ''' and CanGoForward. Button4 and BackToolStripMenuItem always share the same state, and so do
    ''' Button5 and ForwardToolStripMenuItem.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click

        CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).GoBack()

        If CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).CanGoBack = False Then
            Button4.Enabled = False
            BackToolStripMenuItem.Enabled = False
        Else
            Button4.Enabled = True
            BackToolStripMenuItem.Enabled = True
        End If
        If CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).CanGoForward = False Then
            Button5.Enabled = False
            ForwardToolStripMenuItem.Enabled = False
        Else
            Button5.Enabled = True
            ForwardToolStripMenuItem.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Mirrors Button4_Click for the forward direction and refreshes the same four controls in the
    ''' same way.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
        CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).GoForward()
        If CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).CanGoBack = False Then
            Button4.Enabled = False
            BackToolStripMenuItem.Enabled = False
        Else
            Button4.Enabled = True
            BackToolStripMenuItem.Enabled = True
        End If
        If CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).CanGoForward = False Then
            Button5.Enabled = False
            ForwardToolStripMenuItem.Enabled = False
        Else
            Button5.Enabled = True
            ForwardToolStripMenuItem.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Shows the Bookmarks form without waiting for it, and disables the menu strip and five
    ''' toolbar buttons while it is open.
    ''' </summary>
    Private Sub HideBookmarksBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HideBookmarksBarToolStripMenuItem.Click
        Bookmarks.Show()
        CustomizableMenuStrip1.Enabled = False
        Button4.Enabled = False
        Button5.Enabled = False
        Button7.Enabled = False
        Button8.Enabled = False
        Button1.Enabled = False

    End Sub
    Public Sub EnableFontSmoothing()
        Dim result As Boolean
        Dim pvParam As Integer
        ' SPI_SETFONTSMOOTHING with 1 turns smoothing on, and SPIF_UPDATEINIFILE as the last
        ' argument writes it to the user profile, so it changes the setting for all programs, not
        ' only this window. The result is ignored.
        result = SystemParametersInfo(SPI_SETFONTSMOOTHING, 1, pvParam, SPIF_UPDATEINIFILE)

    End Sub
    ''' <summary>
    ''' Saving on FormClosing writes any changed user settings before the form goes away.
    ''' </summary>
    Private Sub MelreRia_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        My.Settings.Save()

    End Sub
    ''' <summary>
    ''' The first tab's browser loads the address held in TextBoxX2, and both timers start.
    ''' </summary>
    Private Sub MelreRia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Navigate(TextBoxX2.Text)
        Timer1.Start()
        Timer2.Start()

        ' The margins extend the glass frame 2 pixels into the client area on the left, right and
        ' bottom and 28 pixels at the top. The result in ret is not checked.
        Dim pMargins As MARGINS
        Dim m_hWnd As IntPtr
        pMargins = New MARGINS

        pMargins.cxLeftWidth = 2
        pMargins.cxRightWidth = 2
        pMargins.cyTopHeight = 28
        pMargins.cyBottomHeight = 2

        ' Get the window handle from the form
        m_hWnd = Me.Handle

        ' Call native Win32 function
        Dim ret As Integer
        ret = DwmExtendFrameIntoClientArea(m_hWnd, pMargins)

        ' Same title, address and icon update as after Enter in the address box, done once for the
        ' first page.
        Try
            If FullScreenModeToolStripMenuItem.Text = "Exit FullScreen" Then
                Me.Text = ""
            Else
                Me.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentTitle & " - MelreRia"
            End If

            TextBoxX1.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Url.ToString()
            Dim URL As New Uri(TextBoxX1.Text())
            Dim url1 As String = "http://" & URL.Host & "/favicon.ico"
            Dim wr As System.Net.WebRequest
            wr = System.Net.WebRequest.Create(url1)
            Using response As System.Net.HttpWebResponse = DirectCast(wr.GetResponse(), System.Net.HttpWebResponse)
                Dim responseStream As System.IO.Stream
                responseStream = response.GetResponseStream()
                Dim img As Image
                img = Image.FromStream(responseStream)
                TabControl1.SelectedTab.Image = img
            End Using

        Catch ex As Exception
            TabControl1.SelectedTab.Image = My.Resources.Resources.page_world_icon

        End Try
        If CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).CanGoBack = False Then
            Button4.Enabled = False
            BackToolStripMenuItem.Enabled = False
        Else
            Button4.Enabled = True
            BackToolStripMenuItem.Enabled = True
        End If
        If CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).CanGoForward = False Then
            Button5.Enabled = False
            ForwardToolStripMenuItem.Enabled = False
        Else
            Button5.Enabled = True
            ForwardToolStripMenuItem.Enabled = True
        End If

        ' Button8 shows a stop image while the browser is busy and a refresh image otherwise.
        If CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).IsBusy Then
            Button8.Image = My.Resources.Resources.Stop_Icon
        Else
            Button8.Image = My.Resources.Resources.Refresh_Icon
        End If

        ' Turns on font smoothing for the whole system.
        EnableFontSmoothing()

        ' Only the first tab's browser is wired here. Each later browser is wired when its tab is
        ' created.
        AddHandler CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentCompleted, AddressOf Done
        AddHandler CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).ProgressChanged, AddressOf Loading

    End Sub

    Private Sub Addbookmarkbtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Addbookmarkbtn.Click
        Addbookmarkpanel.Show()

    End Sub

    ''' <summary>
    ''' Creates a tab, puts a new WebBrowserEx into it and loads the address held in TextBoxX5.
    ''' Selecting the tab before adding the browser makes SelectedTab and SelectedPanel refer to the
    ''' new tab, and the browser becomes Controls(0) of its panel as the other methods expect.
    ''' </summary>
    Private Sub ButtonToolStripMenuItem5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonToolStripMenuItem5.Click
        Dim Browser1 As WebBrowserEx
        Browser1 = New WebBrowserEx
        Me.BackColor = Color.Black
        ' The new tab is selected, so the browser goes into it.
        Dim tab = TabControl1.CreateTab("New Tab")
        TabControl1.SelectedTab = tab
        Browser1.Name = "Browser"
        Browser1.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom
        Browser1.Location = New Point(1, 39)
        ' The browser starts at the panel's size with a floor of 997 by 592 and grows with the
        ' panel through its four anchors.
        Browser1.MinimumSize = New Size(997, 592)
        Browser1.Size = TabControl1.SelectedPanel.Size
        TabControl1.SelectedTab.AttachedControl.Controls.Add(Browser1)

        ' Handlers are attached before Navigate, so Done and Loading also run for the first page
        ' of the tab.
        AddHandler Browser1.DocumentCompleted, AddressOf Done
        AddHandler Browser1.ProgressChanged, AddressOf Loading
        Browser1.Navigate(TextBoxX5.Text)
        Browser1.ScriptErrorsSuppressed = True
        Browser1.IsWebBrowserContextMenuEnabled = False
        Browser1.ContextMenuStrip = CustomizableContextMenuStrip1

        ' Errors in the title or address update are ignored by the outer empty Catch. Icon errors
        ' are handled inside and give the generic page icon.
        Try
            If FullScreenModeToolStripMenuItem.Text = "Exit FullScreen" Then
                Me.Text = ""
            Else
                Me.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentTitle & " - MelreRia"
            End If
            TextBoxX1.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Url.ToString()
            TabControl1.SelectedTab.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentTitle

            Try
                TextBoxX1.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Url.ToString()
                Dim URL As New Uri(TextBoxX1.Text())
                Dim url1 As String = "http://" & URL.Host & "/favicon.ico"
                Dim wr As System.Net.WebRequest
                wr = System.Net.WebRequest.Create(url1)
                Using response As System.Net.HttpWebResponse = DirectCast(wr.GetResponse(), System.Net.HttpWebResponse)
                    Dim responseStream As System.IO.Stream
                    responseStream = response.GetResponseStream()
                    Dim img As Image
                    img = Image.FromStream(responseStream)

                    TabControl1.SelectedTab.Image = img
                End Using
            Catch ex As Exception

                TabControl1.SelectedTab.Image = My.Resources.Resources.page_world_icon
            End Try

        Catch ex As Exception

        End Try

        ' NavigateError and NewWindow2 are attached only to browsers created here, not to the
        ' first tab's browser wired in Load.
        AddHandler Browser1.NavigateError, AddressOf Browser_NavigateError
        AddHandler Browser1.NewWindow2, AddressOf browser_NewWindow2

    End Sub
    ''' <summary>
    ''' Runs for the browser of every tab. The sender's own tab takes its title and icon, and the
    ''' history line is the sender's page; the window's title and address box follow the selected
    ''' tab. DocumentCompleted also fires once per frame, giving one history line per frame.
    ''' </summary>
    Sub Done(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs)
        ' Finds the sender's tab by going from the browser to its parent TabControlPanel and then
        ' to that panel's TabItem. If the parent is not such a panel, or any other step throws,
        ' the empty Catch skips the rest of the update.
        Try
            Dim page As WebBrowserEx = CType(sender, WebBrowserEx)
            Dim tab As DevComponents.DotNetBar.TabItem = CType(page.Parent, DevComponents.DotNetBar.TabControlPanel).TabItem
            If FullScreenModeToolStripMenuItem.Text = "Exit FullScreen" Then
                Me.Text = ""
            Else
                Me.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentTitle & " - MelreRia"
            End If

            TextBoxX1.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Url.ToString()
            tab.Text = page.DocumentTitle

            Try
                TextBoxX1.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Url.ToString()
                ' The icon uses the sender's own Url, so a page finishing in a tab that is not
                ' selected still gets its own site's icon.
                Dim URL As New Uri(page.Url.ToString())
                Dim url1 As String = "http://" & URL.Host & "/favicon.ico"
                Dim wr As System.Net.WebRequest
                wr = System.Net.WebRequest.Create(url1)
                Using response As System.Net.HttpWebResponse = DirectCast(wr.GetResponse(), System.Net.HttpWebResponse)
                    Dim responseStream As System.IO.Stream
                    responseStream = response.GetResponseStream()
                    Dim img As Image
                    img = Image.FromStream(responseStream)
                    tab.Image = img
                End Using
            Catch ex As Exception

                tab.Image = My.Resources.Resources.page_world_icon
            End Try
            ' Setting the bar back to 0 clears the progress left by Loading.
            ProgressBarX1.Value = 0
            ' TimeOfDay.TimeOfDay is a TimeSpan, so the time prints as hours, minutes and seconds,
            ' such as "14:05:09".
            ListBox2.Items.Add(TimeOfDay.TimeOfDay.ToString() & "   " & page.DocumentTitle & " - " & page.Url.ToString())
            If TextBoxX1.Text.Contains("https://") Then
                TextBoxX1.ButtonCustom.Visible = True
            Else
                TextBoxX1.ButtonCustom.Visible = False
            End If


        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Converts the Long progress values with CInt. If the current value falls outside 0 to
    ''' Maximum, or a value is too large for Integer, the exception is ignored and the bar keeps its
    ''' last value.
    ''' </summary>
    Public Sub Loading(ByVal sender As Object, ByVal e As WebBrowserProgressChangedEventArgs)
        Try
            ProgressBarX1.Maximum = CInt(e.MaximumProgress)
            ProgressBarX1.Value = CInt(e.CurrentProgress)
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Closes the add-bookmark panel without adding anything.
    ''' </summary>
    Private Sub GlassButton10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlassButton10.Click
        Addbookmarkpanel.Hide()

    End Sub

    ''' <summary>
    ''' Adds the text exactly as typed, so an empty box adds an empty entry. The panel is then
    ''' hidden and the box cleared for the next bookmark.
    ''' </summary>
    Private Sub GlassButton8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlassButton8.Click
        ListBox1.Items.Add(TextBoxX4.Text)
        Addbookmarkpanel.Hide()
        TextBoxX4.Clear()

    End Sub

    Private Sub Removebookmarkbtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Removebookmarkbtn.Click
        ' Remove deletes the first item equal to the selection, so with duplicate entries an
        ' earlier copy may be removed instead of the selected one.
        ListBox1.Items.Remove(ListBox1.SelectedItem)
    End Sub


End Class
