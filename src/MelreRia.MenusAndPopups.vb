' Handles the menu, toolbar and popup events of a tabbed browser form in which each tab of
' TabControl1 holds a WebBrowserEx as the first child of its attached panel. Nearly every handler
' reaches the current page through TabControl1.SelectedTab.AttachedControl.Controls(0), so that
' child order is the shared state they all depend on. browser_NewWindow2 builds a tab and browser
' for each new-window request and hands that browser's automation object back to the engine. The
' other handlers keep the back and forward controls in step, keep the search-engine items to one
' check, send edit commands to the focused text box or the page, toggle full screen by menu
' caption, and show a tab preview that Timer3 later hides.
Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports System.Drawing.Imaging
Imports System.Threading
Imports System.Drawing.Printing
Imports MenuStrips
Imports DevComponents.DotNetBar
Imports System.Drawing
Imports System.Media
Imports System.Runtime.InteropServices.Marshal
Imports System
Imports System.Security.Cryptography
Imports MelreRia.Priletix.Controls

Partial Public Class MelreRia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Command id handed to ExecWB by TrackBar1_ValueChanged to change the page zoom.
    ''' </summary>
    Private Enum Exec As Integer
        OLECMDID_OPTICAL_ZOOM = 63
    End Enum

    ''' <summary>
    ''' Execution options for ExecWB; of these, only OLECMDEXECOPT_PROMPTUSER is used in this file.
    ''' </summary>
    Private Enum ExecOpt As Integer
        OLECMDEXECOPT_DODEFAULT = 0
        OLECMDEXECOPT_PROMPTUSER = 1
        OLECMDEXECOPT_DONTPROMPTUSER = 2
        OLECMDEXECOPT_SHOWHELP = 3
    End Enum

    Public Structure MARGINS
        Public cxLeftWidth As Integer
        Public cxRightWidth As Integer
        Public cyTopHeight As Integer
        Public cyBottomHeight As Integer
    End Structure

    ''' <summary>
    ''' Replaces the shared Browser field with a fresh WebBrowserEx, so afterwards Browser points at
    ''' the newest pop-up browser rather than at the tab it came from.
    ''' </summary>
    Public Sub browser_NewWindow2(sender As Object, e As WebBrowserNewWindow2EventArgs)
        Browser = New WebBrowserEx
        ' The new tab is selected before the browser is built because every later step finds its
        ' panel through SelectedTab.
        Dim tab = TabControl1.CreateTab("New Tab")

        TabControl1.SelectedTab = tab

        Browser.Name = "NWBrowser"
        Browser.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right

        Browser.Location = New System.Drawing.Point(1, 39)
        Browser.MinimumSize = New System.Drawing.Size(20, 20)
        ' Size is copied once from the selected panel; the anchors set above keep it matching the
        ' panel when the form is resized.
        Browser.Size = TabControl1.SelectedPanel.Size
        Browser.ContextMenuStrip = CustomizableContextMenuStrip1
        Browser.ScriptErrorsSuppressed = True
        ' Other handlers read Controls(0), so the browser must be the first child added to the new
        ' tab's panel.
        TabControl1.SelectedTab.AttachedControl.Controls.Add(Browser)

        AddHandler Browser.DocumentCompleted, AddressOf Me.Done
        AddHandler Browser.ProgressChanged, AddressOf Me.Loading
        AddHandler Browser.NavigateError, AddressOf Me.Browser_NavigateError

        ' The handler registers itself on the new browser, so a pop-up opened from a pop-up also
        ' lands in a new tab.
        AddHandler Browser.NewWindow2, AddressOf Me.browser_NewWindow2

        TabControl1.SelectedTab.Text = DirectCast(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentTitle

        ' Any exception in this block is swallowed; for example, if Url is Nothing, the ToString
        ' call throws, the title and icon steps are skipped, and execution resumes at the
        ' RegisterAsBrowser step.
        Try
            ' Full-screen state is read from the menu caption, the same text
            ' FullScreenModeToolStripMenuItem_Click writes, so changing that caption means
            ' changing both places.
            If FullScreenModeToolStripMenuItem.Text = "Exit FullScreen" Then
                Me.Text = ""
            Else
                Me.Text = DirectCast(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentTitle + " - MelreRia"
            End If
            TextBoxX1.Text = DirectCast(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Url.ToString

            TabControl1.SelectedTab.Text = DirectCast(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentTitle

            Try
                TextBoxX1.Text = DirectCast(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Url.ToString
                Dim pageUri As System.Uri = New Uri(TextBoxX1.Text)
                Dim strRequest As String = "http://" & pageUri.Host & "/favicon.ico"
                Dim requestPic As WebRequest
                requestPic = WebRequest.Create(strRequest)
                ' The request is synchronous, so the handler waits here for the response before
                ' the tab is handed back.
                Using responsePic As HttpWebResponse = DirectCast(requestPic.GetResponse(), HttpWebResponse)
                    Dim streamResponse As Stream
                    streamResponse = responsePic.GetResponseStream()
                    Dim streamBitmap As Image
                    ' Image.FromStream throws when the body is not a decodable image, which sends
                    ' control to the fallback icon below.
                    streamBitmap = Image.FromStream(streamResponse)
                    TabControl1.SelectedTab.Image = streamBitmap
                End Using
            Catch ex As Exception
                ' Any failure in building the URI, fetching or decoding ends here, so every new
                ' tab still gets an image.
                TabControl1.SelectedTab.Image = My.Resources.page_world_icon
            End Try

        Catch ex As Exception

        End Try

        ' These two steps sit outside the Try so they run even when the title or icon steps
        ' failed; assigning ppDisp makes the engine load the requested window into this tab's
        ' browser instead of opening a separate window.
        DirectCast(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).RegisterAsBrowser = True
        e.ppDisp = DirectCast(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Application
    End Sub


    ''' <summary>
    ''' Back is attempted only when CanGoBack is true; otherwise Button4 and the Back item are
    ''' disabled and nothing navigates. Button4 pairs with Back and Button5 with Forward, and both
    ''' pairs are recomputed on each click.
    ''' </summary>
    Private Sub BackToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackToolStripMenuItem.Click
        Dim cannotGoBack As Boolean = Not DirectCast(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).CanGoBack
        If cannotGoBack = True Then
            Button4.Enabled = False
            BackToolStripMenuItem.Enabled = False
        Else
            Button4.Enabled = True
            BackToolStripMenuItem.Enabled = True
            DirectCast(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).GoBack()
        End If
        ' Forward state is read right after the GoBack call, in the same click.
        Dim cannotGoForward As Boolean = Not DirectCast(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).CanGoForward


        If cannotGoForward = True Then
            Button5.Enabled = False
            ForwardToolStripMenuItem.Enabled = False
        Else
            Button5.Enabled = True
            ForwardToolStripMenuItem.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Reloads only the browser in the selected tab.
    ''' </summary>
    Private Sub RefreshToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshToolStripMenuItem.Click
        DirectCast(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Refresh()

    End Sub

    ''' <summary>
    ''' Captures the screen area covered by the form's bounds, using Location as screen coordinates
    ''' and passing the size twice, into ReflectionImage1, copies the current URL into TextBoxX3,
    ''' then shows PrintSettings without blocking.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim bp As New ScreenShot.ScreenCapture
        Dim capture As Bitmap = bp.CaptureDeskTopRectangle(New Rectangle(Me.Location.X, Me.Location.Y, Me.Width, Me.Height), Me.Width, Me.Height)
        ReflectionImage1.Image = capture
        TextBoxX3.Text = DirectCast(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Url.ToString

        PrintSettings.Show()
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        ' The source is copied before the dialog opens, so the dialog shows a snapshot that later
        ' navigation does not change.
        PageSource.RichTextBox1.Text = DirectCast(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentText
        PageSource.ShowDialog()
    End Sub

    Private Sub PageInformationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PageInformationToolStripMenuItem.Click
        Information.ShowDialog()
    End Sub

    ''' <summary>
    ''' Mirror of the Back handler: Forward navigates only when CanGoForward is true, and both
    ''' button pairs are refreshed.
    ''' </summary>
    Private Sub ForwardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ForwardToolStripMenuItem.Click
        Dim cannotGoBack As Boolean = Not DirectCast(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).CanGoBack
        If cannotGoBack = True Then
            Button4.Enabled = False
            BackToolStripMenuItem.Enabled = False
        Else
            Button4.Enabled = True
            BackToolStripMenuItem.Enabled = True
        End If
        Dim cannotGoForward As Boolean = Not DirectCast(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).CanGoForward

        If cannotGoForward = True Then
            Button5.Enabled = False
            ForwardToolStripMenuItem.Enabled = False
        Else
            Button5.Enabled = True
            ForwardToolStripMenuItem.Enabled = True
            DirectCast(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).GoForward()
        End If
    End Sub

    ''' <summary>
    ''' Each search-engine handler clears the other seven items only when its own item is checked
    ''' after the click; unchecking an item leaves none checked. Adding an engine means adding it to
    ''' every one of these lists.
    ''' </summary>
    Private Sub FlowSearchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FlowSearchToolStripMenuItem.Click
        If FlowSearchToolStripMenuItem.Checked = True Then
            GoogleSearchToolStripMenuItem.Checked = False
            YahooSearchToolStripMenuItem.Checked = False
            AskSearchToolStripMenuItem.Checked = False
            AOLSearchToolStripMenuItem.Checked = False
            HotBotToolStripMenuItem.Checked = False
            BingSearchToolStripMenuItem.Checked = False
            LycosSearchToolStripMenuItem.Checked = False

        End If
    End Sub

    Private Sub GoogleSearchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GoogleSearchToolStripMenuItem.Click
        If GoogleSearchToolStripMenuItem.Checked = True Then
            FlowSearchToolStripMenuItem.Checked = False
            YahooSearchToolStripMenuItem.Checked = False
            AskSearchToolStripMenuItem.Checked = False
            AOLSearchToolStripMenuItem.Checked = False
            HotBotToolStripMenuItem.Checked = False
            BingSearchToolStripMenuItem.Checked = False
            LycosSearchToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub YahooSearchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YahooSearchToolStripMenuItem.Click
        If YahooSearchToolStripMenuItem.Checked = True Then
            FlowSearchToolStripMenuItem.Checked = False
            GoogleSearchToolStripMenuItem.Checked = False
            AskSearchToolStripMenuItem.Checked = False
            AOLSearchToolStripMenuItem.Checked = False
            HotBotToolStripMenuItem.Checked = False
            BingSearchToolStripMenuItem.Checked = False
            LycosSearchToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub AskSearchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AskSearchToolStripMenuItem.Click
        If AskSearchToolStripMenuItem.Checked = True Then
            FlowSearchToolStripMenuItem.Checked = False
            GoogleSearchToolStripMenuItem.Checked = False
            YahooSearchToolStripMenuItem.Checked = False
            AOLSearchToolStripMenuItem.Checked = False
            HotBotToolStripMenuItem.Checked = False
            BingSearchToolStripMenuItem.Checked = False
            LycosSearchToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub AOLSearchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AOLSearchToolStripMenuItem.Click
        If AOLSearchToolStripMenuItem.Checked = True Then
            FlowSearchToolStripMenuItem.Checked = False
            GoogleSearchToolStripMenuItem.Checked = False
            YahooSearchToolStripMenuItem.Checked = False
            AskSearchToolStripMenuItem.Checked = False
            HotBotToolStripMenuItem.Checked = False
            BingSearchToolStripMenuItem.Checked = False
            LycosSearchToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub HotBotToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HotBotToolStripMenuItem.Click
        If HotBotToolStripMenuItem.Checked = True Then
            FlowSearchToolStripMenuItem.Checked = False
            GoogleSearchToolStripMenuItem.Checked = False
            YahooSearchToolStripMenuItem.Checked = False
            AskSearchToolStripMenuItem.Checked = False
            AOLSearchToolStripMenuItem.Checked = False
            BingSearchToolStripMenuItem.Checked = False
            LycosSearchToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub BingSearchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BingSearchToolStripMenuItem.Click
        If BingSearchToolStripMenuItem.Checked = True Then
            FlowSearchToolStripMenuItem.Checked = False
            GoogleSearchToolStripMenuItem.Checked = False
            YahooSearchToolStripMenuItem.Checked = False
            AskSearchToolStripMenuItem.Checked = False
            AOLSearchToolStripMenuItem.Checked = False
            HotBotToolStripMenuItem.Checked = False
            LycosSearchToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub LycosSearchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LycosSearchToolStripMenuItem.Click
        If LycosSearchToolStripMenuItem.Checked = True Then
            FlowSearchToolStripMenuItem.Checked = False
            GoogleSearchToolStripMenuItem.Checked = False
            YahooSearchToolStripMenuItem.Checked = False
            AskSearchToolStripMenuItem.Checked = False
            AOLSearchToolStripMenuItem.Checked = False
            HotBotToolStripMenuItem.Checked = False
            BingSearchToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The edit commands in this group go to whichever of TextBoxX2 to TextBoxX5 has focus, testing
    ''' them in that order; if none has focus the click does nothing.
    ''' </summary>
    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click
        If TextBoxX2.Focused = True Then
            TextBoxX2.Undo()
        ElseIf TextBoxX3.Focused = True Then
            TextBoxX3.Undo()
        ElseIf TextBoxX4.Focused = True Then
            TextBoxX4.Undo()
        ElseIf TextBoxX5.Focused = True Then
            TextBoxX5.Undo()
        End If
    End Sub

    ''' <summary>
    ''' Same focus routing as the Undo handler above, for Cut.
    ''' </summary>
    Private Sub ToolStripMenuItem12_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem12.Click
        If TextBoxX2.Focused = True Then
            TextBoxX2.Cut()
        ElseIf TextBoxX3.Focused = True Then
            TextBoxX3.Cut()
        ElseIf TextBoxX4.Focused = True Then
            TextBoxX4.Cut()
        ElseIf TextBoxX5.Focused = True Then
            TextBoxX5.Cut()
        End If
    End Sub

    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click
        If TextBoxX2.Focused = True Then
            TextBoxX2.Copy()
        ElseIf TextBoxX3.Focused = True Then
            TextBoxX3.Copy()
        ElseIf TextBoxX4.Focused = True Then
            TextBoxX4.Copy()
        ElseIf TextBoxX5.Focused = True Then
            TextBoxX5.Copy()
        End If
    End Sub

    Private Sub ToolStripMenuItem14_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem14.Click
        If TextBoxX2.Focused = True Then
            TextBoxX2.Paste()
        ElseIf TextBoxX3.Focused = True Then
            TextBoxX3.Paste()
        ElseIf TextBoxX4.Focused = True Then
            TextBoxX4.Paste()
        ElseIf TextBoxX5.Focused = True Then
            TextBoxX5.Paste()
        End If
    End Sub

    Private Sub ToolStripMenuItem15_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem15.Click
        If TextBoxX2.Focused = True Then
            TextBoxX2.SelectAll()
        ElseIf TextBoxX3.Focused = True Then
            TextBoxX3.SelectAll()
        ElseIf TextBoxX4.Focused = True Then
            TextBoxX4.SelectAll()
        ElseIf TextBoxX5.Focused = True Then
            TextBoxX5.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' The address-bar commands act on TextBoxX1 whether or not it has focus.
    ''' </summary>
    Private Sub ToolStripMenuItem11_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click
        TextBoxX1.Undo()
    End Sub

    Private Sub ToolStripMenuItem17_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem17.Click
        TextBoxX1.Cut()
    End Sub

    Private Sub ToolStripMenuItem18_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem18.Click
        TextBoxX1.Copy()
    End Sub

    Private Sub ToolStripMenuItem22_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem22.Click
        TextBoxX1.Paste()
    End Sub

    Private Sub ToolStripMenuItem20_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem20.Click
        TextBoxX1.SelectAll()
    End Sub

    ''' <summary>
    ''' With password protection checked, the password screen is shown modelessly just before the
    ''' modal BlockUrls dialog, so both are open together; the two branches cover both checkbox
    ''' states.
    ''' </summary>
    Private Sub AreonButton3_Click(sender As Object, e As EventArgs) Handles AreonButton3.Click
        If BlockUrls.PasswordCheck.Checked = True Then
            BlockUrls.PasswordScreen.Show()
            BlockUrls.ShowDialog()
        ElseIf BlockUrls.PasswordCheck.Checked = False Then
            BlockUrls.ShowDialog()
        End If
    End Sub

    Private Sub SavePageAsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SavePageAsToolStripMenuItem.Click
        ' Delegates to the browser's own save dialog for the selected tab.
        DirectCast(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).ShowSaveAsDialog()
    End Sub

    ''' <summary>
    ''' ActiveXInstance is held as Object, so ExecWB is bound late at run time, and the slider value
    ''' is passed as the zoom input. Any failure, such as a tab with no browser or a rejected
    ''' command, is swallowed and leaves the zoom as it was.
    ''' </summary>
    Private Sub TrackBar1_ValueChanged(sender As Object, e As EventArgs) Handles TrackBar1.ValueChanged
        Try
            Dim vagIn, vagOut As Object
            vagIn = Nothing
            vagOut = DirectCast(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).ActiveXInstance

            vagOut.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_PROMPTUSER, TrackBar1.Value, IntPtr.Zero)
        Catch ex As Exception
            'essentially, do nothing
        End Try
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        ' The edit commands go to the loaded document of the selected tab and act on its current
        ' selection; if Document is Nothing the call throws, because there is no Try here.
        DirectCast(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Document.ExecCommand("Copy", False, vbNull)
    End Sub

    Private Sub CutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem.Click
        DirectCast(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Document.ExecCommand("Cut", False, vbNull)
    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem.Click
        DirectCast(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Document.ExecCommand("Paste", False, vbNull)
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllToolStripMenuItem.Click
        DirectCast(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).Document.ExecCommand("SelectAll", False, vbNull)
    End Sub

    ''' <summary>
    ''' The mode is chosen by the caption: entering clears the title, hides the control box and
    ''' maximizes; leaving restores the control box but keeps the window maximized and leaves the
    ''' title blank. Any other caption does nothing.
    ''' </summary>
    Private Sub FullScreenModeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FullScreenModeToolStripMenuItem.Click
        If FullScreenModeToolStripMenuItem.Text = "FullScreen Mode" Then
            Me.Text = ""
            Me.ControlBox = False
            Me.WindowState = FormWindowState.Maximized
            FullScreenModeToolStripMenuItem.Text = "Exit FullScreen"
        ElseIf FullScreenModeToolStripMenuItem.Text = "Exit FullScreen" Then
            ControlBox = True
            Me.WindowState = FormWindowState.Maximized
            FullScreenModeToolStripMenuItem.Text = "FullScreen Mode"
        End If
    End Sub

    ''' <summary>
    ''' Hides the warning and opens Bookmarks modelessly, then disables the menu strip and five
    ''' toolbar buttons; nothing in this file enables them again.
    ''' </summary>
    Private Sub WarningBox1_OptionsClick(sender As Object, e As EventArgs) Handles WarningBox1.OptionsClick
        WarningBox1.Hide()
        Bookmarks.Show()
        CustomizableMenuStrip1.Enabled = False

        Button4.Enabled = False
        Button5.Enabled = False
        Button7.Enabled = False
        Button8.Enabled = False
        Button1.Enabled = False
    End Sub


    Private Sub TabControl1_TabMoved(sender As System.Object, e As DevComponents.DotNetBar.TabStripTabMovedEventArgs) Handles TabControl1.TabMoved
        ' The preview uses the selected tab's title and icon, which is not necessarily the tab
        ' that was moved.
        TabPreview.Text = DirectCast(TabControl1.SelectedTab.AttachedControl.Controls(0), WebBrowserEx).DocumentTitle
        TabPreview.Style.BackgroundImage = TabControl1.SelectedTab.Image
        TabPreview.Show()
        Timer3.Start()

    End Sub

    ''' <summary>
    ''' One-shot hide: the first tick hides the preview and stops the timer, so each tab move shows
    ''' it for about one timer interval.
    ''' </summary>
    Private Sub Timer3_Tick(sender As System.Object, e As EventArgs) Handles Timer3.Tick
        If TabPreview.Visible = True Then
            TabPreview.Hide()
        End If
        Timer3.Stop()
    End Sub
End Class
