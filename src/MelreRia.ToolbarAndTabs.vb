' Event handlers for the main browser window: its tabs, toolbar, saved-address list, settings and
' print overlays, and the zoom of a captured preview. Each tab's panel holds its browser as
' Controls(0), and nearly every handler reaches the current page through TabControl1.SelectedTab
' that way. Two timers poll the selected browser and the address box to keep the back, forward,
' stop/refresh and saved-address icons and the window title in step. New tabs, whether from
' Button1 or from a popup request, are built the same way and wired to shared handlers. Overlays
' disable the menu strip and navigation buttons when opened, and their close handlers re-enable
' them.
Imports System.IO
Imports MelreRia.Priletix.Controls
Imports MelreRia.Priletix.Controls.WebBrowserEx
Imports Microsoft.Win32
Imports System.Net
Imports System.Security
Imports System.Security.Cryptography
Imports System.Xml.Linq

Partial Public Class MelreRia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Double-clicking a saved address opens it in the selected tab and closes the Bookmarks
    ''' overlay. It then re-enables the controls the overlays disable.
    ''' </summary>
    Private Sub ListBox1_DoubleClick(sender As Object, e As System.EventArgs) Handles ListBox1.DoubleClick
        Dim page As WebBrowserEx
        ' The item is assigned without a cast, so it is converted at run time. The selected tab's
        ' panel must hold its browser as its first control, the same rule every handler in this
        ' class relies on.
        page = TabControl1.SelectedTab.AttachedControl.Controls.Item(0)
        page.Navigate(ListBox1.SelectedItem)
        TextBoxX1.Text = ListBox1.SelectedItem
        Bookmarks.Hide()

        ' Button1 is re-enabled here and in GlassButton2_Click, although
        ' SettingsToolStripMenuItem_Click never disables it.
        CustomizableMenuStrip1.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
        Button7.Enabled = True
        Button8.Enabled = True
        Button1.Enabled = True
    End Sub

    Private Sub InformationToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles InformationToolStripMenuItem.Click
        ' ShowDialog blocks this window until the Information dialog is closed.
        Information.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs on every tick and mirrors the selected browser's state onto the toolbar, so the buttons
    ''' never need updating from the browser events themselves.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        TextBoxX1.ButtonCustom2.Text = TrackBar1.Value.ToString & "%"
        ' If reading the selected tab throws, for example when no tab is selected, this window
        ' closes.
        Try
            TabControl1.SelectedTab.Visible = True
        Catch ex As Exception
            Me.Close()
        End Try


        ' Any exception in this block is ignored. The controls then keep the state from the last
        ' good tick until a later tick succeeds.
        Try
            If CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).IsBusy = True Then
                TextBoxX1.ButtonCustom2.Enabled = False
            ElseIf CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).IsBusy = False Then
                ' Full-screen state is read from the menu item's caption. While it reads "Exit
                ' FullScreen", the title bar is left blank; the other handlers in this class use
                ' the same check.
                If FullScreenModeToolStripMenuItem.Text = "Exit FullScreen" Then
                    Me.Text = ""
                Else
                    Me.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentTitle & " - MelreRia"
                End If
                TextBoxX1.ButtonCustom2.Enabled = True
            End If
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
            ' The stop image shows while a page loads and the refresh image when idle, matching
            ' what Button8_Click will do when clicked.
            If CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).IsBusy = True Then
                Button8.Image = My.Resources.Stop_Icon
            Else
                Button8.Image = My.Resources.Refresh_Icon
            End If
        Catch ex As Exception

        End Try



    End Sub

    Private Sub ButtonToolStripMenuItem4_Click(sender As System.Object, e As System.EventArgs) Handles ButtonToolStripMenuItem4.Click
        ' Each new window is a separate instance of this form with its own tabs, timers and lists.
        Dim newWindow As MelreRia
        newWindow = New MelreRia
        newWindow.Show()

    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub


    Private Sub PrintToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        Dim ScreenCapture As New ScreenShot.ScreenCapture
        Dim capturedBmp As Bitmap
        ' The capture covers the screen area at the form's current bounds, so it pictures the
        ' window as shown. It is used only as the preview in ReflectionImage1; GlassButton6 prints
        ' the browser document itself.
        capturedBmp = ScreenCapture.CaptureDeskTopRectangle(New Rectangle(Me.Location.X, Me.Location.Y, Me.Width, Me.Height), Me.Width, Me.Height)
        ReflectionImage1.Image = capturedBmp
        TextBoxX3.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Url.ToString
        PrintSettings.Show()
    End Sub

    Private Sub PageSourceToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PageSourceToolStripMenuItem.Click
        ' The document's HTML text is copied into the dialog before it opens, so the view does not
        ' follow later navigation.
        PageSource.RichTextBox1.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentText
        PageSource.ShowDialog()
    End Sub

    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        ' CheckBoxX1_CheckedChanged controls whether this button is visible at all.
        CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Navigate(TextBoxX2.Text)
    End Sub

    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        ' One button does both jobs: it stops the load while the page is busy and refreshes when
        ' idle. Timer1 re-sets the image on each tick.
        If CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).IsBusy = True Then
            Button8.Image = My.Resources.Stop_Icon
            CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Stop()
        Else
            Button8.Image = My.Resources.Refresh_Icon
            CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Refresh()
        End If
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        ' While the settings overlay is open, the menu strip and navigation buttons are disabled;
        ' AreonButton2_Click restores them.
        SettingsPanel.Show()
        SettingsTab.Show()
        CustomizableMenuStrip1.Enabled = False
        Button4.Enabled = False
        Button5.Enabled = False
        Button7.Enabled = False
        Button8.Enabled = False

    End Sub

    Private Sub GlassButton2_Click(sender As System.Object, e As System.EventArgs) Handles GlassButton2.Click
        Bookmarks.Hide()

        CustomizableMenuStrip1.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
        Button7.Enabled = True
        Button8.Enabled = True
        Button1.Enabled = True
        ' Url is read outside any Try, so the selected browser must have an address when the
        ' overlay is closed.
        TextBoxX1.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Url.ToString

    End Sub

    ''' <summary>
    ''' A failed load replaces the failing browser's document with the built-in error page, and
    ''' the address box shows a fixed pseudo-address.
    ''' </summary>
    Private Sub WebBrowserEx1_NavigateError(sender As System.Object, e As Priletix.Controls.WebBrowserNavigateErrorEventArgs) Handles WebBrowserEx1.NavigateError
        CType(sender, WebBrowserEx).DocumentText = My.Resources.ErrorPage
        TextBoxX1.Text = "MelreRia://Error"
    End Sub
    ''' <summary>
    ''' This handler is attached to every tab's browser. The error page goes into the sender, the
    ''' browser whose load failed.
    ''' </summary>
    Sub Browser_NavigateError(sender As System.Object, e As Priletix.Controls.WebBrowserNavigateErrorEventArgs)
        CType(sender, WebBrowserEx).DocumentText = My.Resources.ErrorPage
        TextBoxX1.Text = "MelreRia://Error"
    End Sub

    ''' <summary>
    ''' Creates a tab, gives its panel a new browser as the first control, wires the shared handlers
    ''' and loads the address in TextBoxX5.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim newBrowser As New WebBrowserEx
        Me.BackColor = Color.Black
        Dim tab = TabControl1.CreateTab("New Tab")

        ' The rest of this method works on the selected tab, which is the tab just created.
        TabControl1.SelectedTab = tab
        ' Every tab's browser gets the same name, so handlers find it by position, Controls(0),
        ' never by name.
        newBrowser.Name = "Browser"
        newBrowser.Anchor = (CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                                Or System.Windows.Forms.AnchorStyles.Left) _
                                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        newBrowser.Location = New System.Drawing.Point(1, 39)
        ' User-opened tabs keep at least 997 by 592 pixels, while popup tabs made in
        ' WebBrowserEx1_NewWindow2 allow 20 by 20.
        newBrowser.MinimumSize = New System.Drawing.Size(997, 592)
        newBrowser.Size = TabControl1.SelectedPanel.Size
        newBrowser.ScriptErrorsSuppressed = True
        ' The browser is added before anything reads Controls(0) below, so those reads reach this
        ' new browser.
        TabControl1.SelectedTab.AttachedControl.Controls.Add(newBrowser)
        ' These handlers are attached before Navigate, so events from the first load reach Done
        ' and Loading.
        AddHandler newBrowser.DocumentCompleted, AddressOf Done
        AddHandler newBrowser.ProgressChanged, AddressOf Loading
        newBrowser.Navigate(TextBoxX5.Text)
        newBrowser.IsWebBrowserContextMenuEnabled = False
        newBrowser.ContextMenuStrip = CustomizableContextMenuStrip1
        Try
            If FullScreenModeToolStripMenuItem.Text = "Exit FullScreen" Then
                Me.Text = ""
            Else
                Me.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentTitle & " - MelreRia"
            End If
            ' If the load has not yet produced a Url, ToString throws. The outer Catch then skips
            ' the tab text and icon steps, and the tab keeps its "New Tab" caption and no image.
            TextBoxX1.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Url.ToString
            TabControl1.SelectedTab.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentTitle

            Try
                TextBoxX1.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Url.ToString
                Dim url As New Uri(TextBoxX1.Text)
                Dim imageUrl As String = "http://" + url.Host + "/favicon.ico"
                Dim request As WebRequest = System.Net.WebRequest.Create(imageUrl)
                ' The request is synchronous on the UI thread, so the window waits for the
                ' response.
                Using response As HttpWebResponse = request.GetResponse()
                    Dim stream As IO.Stream = response.GetResponseStream()
                    Dim image As Image = Image.FromStream(stream)
                    TabControl1.SelectedTab.Image = image
                End Using
            Catch ex As Exception

                ' Any failure falls back to the built-in default icon: a missing host, a refused
                ' connection, an error status or data that is not an image.
                TabControl1.SelectedTab.Image = My.Resources.page_world_icon
            End Try

        Catch ex As Exception

        End Try
        ' These two handlers are attached only after Navigate has been called.
        AddHandler newBrowser.NavigateError, AddressOf Browser_NavigateError
        AddHandler newBrowser.NewWindow2, AddressOf browser_NewWindow2

    End Sub


    Private Sub AreonButton2_Click(sender As System.Object, e As System.EventArgs) Handles AreonButton2.Click
        SettingsPanel.Hide()
        CustomizableMenuStrip1.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
        Button7.Enabled = True
        Button8.Enabled = True
        ' Url is read outside any Try, so closing settings needs a browser with an address in the
        ' selected tab.
        TextBoxX1.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowser).Url.ToString
    End Sub

    Private Sub CheckBoxX1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxX1.CheckedChanged
        If CheckBoxX1.Checked = True Then
            Button7.Visible = True
        Else
            Button7.Visible = False
        End If

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click

        ' Membership is an exact string match on the address box text, so two spellings of one
        ' address count as different entries.
        If ListBox1.Items.Contains(TextBoxX1.Text) = True Then
            ListBox1.Items.Remove(TextBoxX1.Text)
            Button2.Image = My.Resources.bookmark_icon
        Else
            ListBox1.Items.Add(TextBoxX1.Text)

            Button2.Image = My.Resources.bookmark_icon_selected
            ' WarningBox1 appears only when an address is added, not when one is removed.
            WarningBox1.Show()

        End If
    End Sub

    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        ' Rechecks on every tick, so typing in or navigating the address box switches the icon
        ' within one tick.
        If ListBox1.Items.Contains(TextBoxX1.Text) = True Then
            Button2.Image = My.Resources.bookmark_icon_selected
        Else
            Button2.Image = My.Resources.bookmark_icon
        End If

        If TabPreview.Visible = True Then
            ' MousePosition is given in screen coordinates.
            TabPreview.Location = MousePosition
        Else

        End If

    End Sub

    Private Sub AreonButton1_Click(sender As System.Object, e As System.EventArgs) Handles AreonButton1.Click
        ' Each checked box acts independently of the others, and CheckBoxX5 triggers no action.
        If CheckBoxX5.Checked = True Then
        End If
        If CheckBoxX4.Checked = True Then
            Main()
        End If
        If CheckBoxX2.Checked = True Then
            ListBox2.Items.Clear()
        End If
        ' Clearing ListBox1 removes every saved address that Button2 added.
        If CheckBoxX3.Checked = True Then
            ListBox1.Items.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Asks Windows, through SystemParametersInfo with SPI_GETFONTSMOOTHING, whether font smoothing
    ''' is on.
    ''' </summary>
    Function GetFontSmoothing() As Boolean
        Dim bEnabled As Integer

        SystemParametersInfo(SPI_GETFONTSMOOTHING, 0, bEnabled, 0)

        ' bEnabled starts at zero, so if the call writes nothing the result is False. Any positive
        ' value counts as enabled.
        Return bEnabled > 0
    End Function

    Private Sub TabControl1_MouseLeave(sender As Object, e As System.EventArgs) Handles TabControl1.MouseLeave

    End Sub

    ''' <summary>
    ''' Switching tabs refreshes the title and address box from the newly selected browser.
    ''' </summary>
    Private Sub TabControl1_SelectedTabChanged(sender As System.Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles TabControl1.SelectedTabChanged
        Try
            If FullScreenModeToolStripMenuItem.Text = "Exit FullScreen" Then
                Me.Text = ""
            Else
                Me.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentTitle & " - MelreRia"
            End If
            ' If that browser has no Url yet, the exception is ignored and the address box keeps
            ' the previous tab's text.
            TextBoxX1.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Url.ToString
        Catch ex As Exception

        End Try

    End Sub

    Private Sub FindToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles FindToolStripMenuItem1.Click
        Find.Show()
    End Sub

    Private Sub GlassButton5_Click(sender As System.Object, e As System.EventArgs) Handles GlassButton5.Click
        PrintSettings.Hide()
    End Sub

    Private Sub GlassButton6_Click(sender As System.Object, e As System.EventArgs) Handles GlassButton6.Click
        ' Prints the selected browser's document, not the captured preview shown in
        ' ReflectionImage1.
        CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Print()
    End Sub

    Private Sub GlassButton3_Click(sender As System.Object, e As System.EventArgs) Handles GlassButton3.Click
        With ReflectionImage1
            ' Growing stops once either side is at or above 500 * MINMAX, for example 2500 when
            ' MINMAX is 5, as shrinking stops at 500 / MINMAX.
            If .Width < MINMAX * 500 AndAlso .Height < MINMAX * 500 Then
                ' Convert.ToInt32 rounds to the nearest integer, with ties going to the even
                ' number. Zooming in and then out need not return exactly to the starting size.
                .Width = Convert.ToInt32(.Width * ZOOMFACTOR)
                .Height = Convert.ToInt32(.Height * ZOOMFACTOR)
                .SizeMode = PictureBoxSizeMode.Zoom
            End If
        End With
    End Sub

    Private Sub GlassButton7_Click(sender As System.Object, e As System.EventArgs) Handles GlassButton7.Click
        With ReflectionImage1
            ' Both sides must stay above the lower limit. Once either side falls to 500 / MINMAX
            ' or below, further clicks do nothing.
            If .Width > 500 / MINMAX AndAlso .Height > 500 / MINMAX Then
                .Width = Convert.ToInt32(.Width / ZOOMFACTOR)
                .Height = Convert.ToInt32(.Height / ZOOMFACTOR)
                .SizeMode = PictureBoxSizeMode.Zoom
            End If
        End With
    End Sub


    ''' <summary>
    ''' This runs for the designer-placed browser and updates the buttons from the selected tab,
    ''' and the icon of the browser's own tab from its page.
    ''' </summary>
    Private Sub WebBrowserEx1_DocumentCompleted(sender As System.Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowserEx1.DocumentCompleted
        ' The buttons reflect the selected tab, even when the load that just completed belongs to
        ' another tab.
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
        If CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).IsBusy = True Then
            Button8.Image = My.Resources.Stop_Icon
        Else
            Button8.Image = My.Resources.Refresh_Icon
        End If
        ' This cast runs outside the Try, so the sender's parent must be a tab panel or the
        ' exception leaves the handler.
        Dim tab As DevComponents.DotNetBar.TabItem = CType(CType(sender, WebBrowserEx).Parent, DevComponents.DotNetBar.TabControlPanel).TabItem
        Try
            If FullScreenModeToolStripMenuItem.Text = "Exit FullScreen" Then
                Me.Text = ""
            Else
                Me.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentTitle & " - MelreRia"
            End If
            TextBoxX1.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Url.ToString

            ' The icon host comes from the sender, not the address box. A tab that finishes
            ' loading in the background still gets its own icon.
            Dim url As New Uri(CType(sender, WebBrowserEx).Url.ToString)
            Dim imageUrl As String = "http://" + url.Host + "/favicon.ico"
            Dim request As WebRequest = System.Net.WebRequest.Create(imageUrl)
            Using response As HttpWebResponse = request.GetResponse()

                Dim stream As IO.Stream = response.GetResponseStream()
                Dim image As Image = Image.FromStream(stream)
                tab.Image = image
            End Using

        Catch ex As Exception

            tab.Image = My.Resources.page_world_icon
        End Try
    End Sub
    ''' <summary>
    ''' Opens a popup request as a new tab. The Browser field takes a fresh control for it, so
    ''' earlier popup tabs keep theirs.
    ''' </summary>
    Private Sub WebBrowserEx1_NewWindow2(sender As Object, e As Priletix.Controls.WebBrowserNewWindow2EventArgs) Handles WebBrowserEx1.NewWindow2
        ' Reassigning the field leaves earlier popup browsers in their panels, where handlers
        ' reach them through Controls(0).
        Browser = New WebBrowserEx
        Dim tab = TabControl1.CreateTab("New Tab")
        TabControl1.SelectedTab = tab
        Browser.Name = "Browser"
        Browser.Anchor = (CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                                Or System.Windows.Forms.AnchorStyles.Left) _
                                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Browser.Location = New System.Drawing.Point(1, 39)
        Browser.MinimumSize = New System.Drawing.Size(20, 20)
        Browser.Size = TabControl1.SelectedPanel.Size
        Browser.ContextMenuStrip = CustomizableContextMenuStrip1
        Browser.ScriptErrorsSuppressed = True
        ' The control must be in the panel before the Controls(0) reads below and before ppDisp is
        ' set.
        TabControl1.SelectedTab.AttachedControl.Controls.Add(Browser)
        AddHandler Browser.DocumentCompleted, AddressOf Done
        AddHandler Browser.ProgressChanged, AddressOf Loading
        AddHandler Browser.NavigateError, AddressOf Browser_NavigateError
        AddHandler Browser.NewWindow2, AddressOf browser_NewWindow2
        ' No page has loaded yet, so the tab caption takes whatever title the empty control
        ' reports.
        TabControl1.SelectedTab.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentTitle

        Try
            If FullScreenModeToolStripMenuItem.Text = "Exit FullScreen" Then
                Me.Text = ""
            Else
                Me.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentTitle & " - MelreRia"
            End If
            TextBoxX1.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Url.ToString
            TabControl1.SelectedTab.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentTitle
            Try
                TextBoxX1.Text = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Url.ToString
                Dim url As New Uri(TextBoxX1.Text)
                Dim imageUrl As String = "http://" + url.Host + "/favicon.ico"
                Dim request As WebRequest = System.Net.WebRequest.Create(imageUrl)
                Using response As HttpWebResponse = request.GetResponse()
                    Dim stream As IO.Stream = response.GetResponseStream()
                    Dim image As Image = Image.FromStream(stream)
                    TabControl1.SelectedTab.Image = image
                End Using
            Catch ex As Exception

                TabControl1.SelectedTab.Image = My.Resources.page_world_icon
            End Try


        Catch ex As Exception

        End Try
        ' Setting ppDisp to this control's automation object makes the engine load the popup into
        ' this tab instead of its own window. RegisterAsBrowser lets the control serve as that
        ' target, and no Navigate call is made because the content arrives this way.
        CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).RegisterAsBrowser = True
        e.ppDisp = CType(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Application
    End Sub

End Class
