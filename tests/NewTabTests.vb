Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports Awesomium.Core
Imports MelreRia

' The browser tab's jobs through the NewTab that the running program makes in Form1.
Public Class NewTabTests

    ''' <summary>
    ''' The running program's main window, set by Open or by a test that starts on its own page; it
    ''' is put back as the resource interceptor where a test swaps that out.
    ''' </summary>
    Private Main As Form1
    ''' <summary>
    ''' The tab the helpers act on: Go, Loaded, RaiseWebEvent and MouseOn all read it, so a test
    ''' that moves to another tab must reassign it first. xUnit builds a new instance for each test,
    ''' so neither field carries over between tests.
    ''' </summary>
    Private Tab As NewTab

    ' Enter and SearchBtn search words (encoded) with the chosen engine and open addresses (https kept).
    <Fact>
    Public Sub NavigateSearchesWithEachEngineAndOpensAddresses()
        Try
            Open()
            ' Installed after Open so the start page has already loaded; from here only file:
            ' addresses load, yet Source still takes each search address, and that is what Go
            ' returns.
            WebCore.ResourceInterceptor = New NoNetwork()
            ' Pairs of engine name and expected address prefix, read two at a time; the last pair
            ' has an empty name and expects the prefix used when the box names no listed engine.
            Dim engines = {"Google Search", "http://www.google.com/#q=", "Yahoo Search", "http://search.yahoo.com/search?&q=",
                           "Bing Search", "http://www.bing.com/search?q=", "Ask", "http://www.ask.com/web?q=",
                           "Amazon", "http://www.amazon.com/s/ref=nb_sb_noss?url=search-alias%3Daps&field-keywords=",
                           "Facebook Search", "https://www.facebook.com/search/results.php?init=quick&q=",
                           "Twitter Search", "https://twitter.com/search?q=", "", "https://www.google.com.au/search?&q="}
            For Each byButton In {False, True}
                For i = 0 To engines.Length - 1 Step 2
                    ' Clearing the selection first leaves the Text assignment as the only thing
                    ' that decides the engine.
                    Main.SearchEngineSelect.SelectedIndex = -1
                    Main.SearchEngineSelect.Text = engines(i)
                    ' Both sides go through New Uri(...).ToString(), so they are in the same
                    ' unescaped form and only the prefix and the words are compared.
                    Assert.Equal(New Uri(engines(i + 1) & "cats").ToString(), Go("cats", byButton))
                    ' The space makes this a search even though it begins like a host name.
                    Assert.Equal(New Uri(engines(i + 1) & "cat.example today").ToString(), Go("cat.example today", byButton))
                    ' AbsoluteUri keeps escapes: "cats & dogs #1" must end as
                    ' cats%20%26%20dogs%20%231, so the ampersand and hash stay part of the words
                    ' instead of starting a new parameter or a fragment.
                    Go("cats & dogs #1", byButton)
                    Assert.EndsWith("cats%20%26%20dogs%20%231", Tab.WebControlMAINLB.Source.AbsoluteUri)
                    ' A bare host name with no space goes to http and gains the root slash.
                    Assert.Equal("http://cat.example/", Go("cat.example", byButton))
                    Assert.Equal("http://cat.example/a", Go("http://cat.example/a", byButton))
                    Assert.Equal("https://cat.example/a", Go("https://cat.example/a", byButton))
                Next
            Next
        Finally
            ' Main is the interceptor the program runs with; it goes back even when an assertion
            ' fails.
            WebCore.ResourceInterceptor = Main
            Ui.Finish()
        End Try
    End Sub

    ' A block list entry shows the blocked page, whatever the scheme, case or trailing slash typed
    ' (which closes); about:, file: and javascript:
    ' pass through unsearched.
    <Fact>
    Public Sub NavigateBlocksListedEntriesAndPassesSchemesThrough()
        Try
            Open()
            ' The block list is the list box of the BlockUrls form. The entry is written in lower
            ' case with no scheme or slash, so the second try below checks that those differences
            ' are ignored.
            Global.MelreRia.My.MyProject.Forms.BlockUrls.ListBox1.Items.Add("blocked.example")
            ' Kept to show that a blocked address never replaces the page on show.
            Dim start = Tab.WebControlMAINLB.Source.ToString()
            For Each byButton In {False, True}
                Assert.Equal(start, Go("blocked.example", byButton))
                Assert.True(Tab.BlockedURLpanel.Visible)
                ' PanelEx6 closes the blocked panel; it is clicked after each block so that the
                ' next Visible check sees the panel shown again by the new block, not left over
                ' from the last one.
                Raise(Tab.PanelEx6, "OnClick", EventArgs.Empty)
                Assert.Equal(start, Go("HTTP://Blocked.example/", byButton))
                Assert.True(Tab.BlockedURLpanel.Visible)
                Raise(Tab.PanelEx6, "OnClick", EventArgs.Empty)
                ' Closing is asserted only this second time; the first click just hid the panel
                ' before the upper-case try.
                Assert.False(Tab.BlockedURLpanel.Visible)
                ' A javascript: address is neither loaded nor searched, so Source stays on the
                ' start page.
                Assert.Equal(start, Go("javascript:void(0)", byButton))
                Assert.Equal("about:blank", Go("about:blank", byButton))
                ' A real load after the blocks proves navigation still works; returning to start
                ' leaves the second pass, by button, with the same starting page.
                Go(Ui.Page("Second"), byButton)
                Assert.True(Loaded("Second"))
                Go(start, byButton)
                Assert.True(Loaded("Start Page"))
            Next
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' Back, forward, stop while loading, reload and home.
    <Fact>
    Public Sub BackForwardStopReloadHome()
        Try
            Open()
            Dim second = Ui.Page("Second")
            Go(second)
            Assert.True(Loaded("Second"))
            ' ButtonX1 goes back, ButtonX2 forward, ButtonX3 stops or reloads and ButtonX4 goes
            ' home, as the assertions below show.
            Tab.ButtonX1.PerformClick()
            Assert.True(Loaded("Start Page"))
            Tab.ButtonX2.PerformClick()
            Assert.True(Loaded("Second"))
            Go(Ui.Page("Third"))
            ' Clicked right after Go, while Third is still loading, so it acts as stop: the load
            ' is dropped and Source stays on Second.
            Tab.ButtonX3.PerformClick()
            Ui.Pump()
            Assert.False(Tab.WebControlMAINLB.IsLoading)
            Assert.Equal(second, Tab.WebControlMAINLB.Source.ToString())
            ' Rewriting the file on disk means the new title can only appear if reload reads the
            ' page again rather than keeping what is shown.
            File.WriteAllText(New Uri(second).LocalPath, "<html><head><title>Second again</title></head></html>")
            Tab.ButtonX3.PerformClick()
            Assert.True(Loaded("Second again"))
            Tab.ButtonX4.PerformClick()
            Assert.True(Loaded("Start Page"))
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' The address box shows the address (https in green), its drop-down lists the tab's history,
    ' a click selects the address and PanelEx4 clears it.
    <Fact>
    Public Sub AddressBoxShowsAddressHistoryAndSelection()
        Try
            Open()
            Dim box = Tab.TextBoxDropDown1
            Assert.Equal(Tab.WebControlMAINLB.Source.ToString(), box.Text)
            ' Focus must succeed for the drop-down to open, so its result is asserted too.
            Assert.True(box.Focus())
            Assert.True(Tab.DropDownPanel.Visible)
            ' Single fails unless exactly one tile exists; the tab's history holds only the start
            ' page at this point.
            Dim tile = Tab.ItemPanel1.Items.OfType(Of DevComponents.DotNetBar.Metro.MetroTileItem)().Single()
            Assert.Equal(box.Text, tile.Text)
            Assert.EndsWith(" - Start Page", tile.TitleText)
            ' Clearing the selection first proves that the click itself selects the whole address.
            box.Select(0, 0)
            Raise(box, "OnClick", EventArgs.Empty)
            Assert.Equal(box.Text.Length, box.SelectionLength)
            ' The colour is checked only after focus leaves the box, which also closes the
            ' drop-down.
            box.Text = "https://secure.example/"
            Tab.WebControlMAINLB.Focus()
            Assert.False(Tab.DropDownPanel.Visible)
            Assert.Equal(Color.Green, box.ForeColor)
            ' PanelEx4 empties the box without navigating.
            Raise(Tab.PanelEx4, "OnClick", EventArgs.Empty)
            Assert.Equal("", box.Text)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' While a page loads the tab shows the loading icon and the page commands wait; then the
    ' page icon and the reload icon; a failed load puts the error icon on the tab.
    <Fact>
    Public Sub LoadingFeedbackOnTheTab()
        ' The server answers every request with a 200 page titled Served; Http works out its
        ' Content-Length.
        Using site As New Server(Http("200 OK", "<html><head><title>Served</title></head></html>"))
            Try
                Open()
                Dim item = Main.SuperTabControl1.SelectedTab
                ' Reset makes the server hold its reply after reading the request, which keeps the
                ' tab loading for the checks below; Set releases it.
                site.Released.Reset()
                Go(site.Url)
                ' ButtonItem4 is print to PDF (see SaveAndPrintToPdf) and turns off once loading
                ' starts; it is awaited rather than asserted at once because loading starts
                ' asynchronously.
                Assert.True(Ui.WaitFor(Function() Not Tab.ButtonItem4.Enabled))
                Assert.True(item.EnableImageAnimation)
                ' Save HTML (ButtonItem22), ButtonItem25 and LabelItem1 must all be off; any one
                ' enabled fails the check.
                Assert.False(Tab.ButtonItem22.Enabled OrElse Tab.ButtonItem25.Enabled OrElse Tab.LabelItem1.Enabled)
                site.Released.Set()
                Assert.True(Loaded("Served"))
                Assert.True(Tab.ButtonItem4.Enabled AndAlso Tab.ButtonItem22.Enabled AndAlso Tab.ButtonItem25.Enabled AndAlso Tab.LabelItem1.Enabled)
                ' The tab's image is compared with the Page resource by size, since two image
                ' objects differ even when they come from the same resource.
                Assert.Equal(Global.MelreRia.My.Resources.Page.Size, item.Image.Size)
                Assert.NotNull(Tab.PictureBox1.Image)
                Assert.NotNull(Tab.ButtonX3.Image)
                ' A file: address in the test folder that does not exist, so the load fails.
                Go(New Uri(Path.Combine(Ui.Folder, "missing.html")).AbsoluteUri)
                ' The error icon is told apart by its 15 by 15 size.
                Assert.True(Ui.WaitFor(Function() item.Image.Size = New Size(15, 15)))
            Finally
                Ui.Finish()
            End Try
        End Using
    End Sub

    ' Zoom in, out and reset from the tab's menu.
    <Fact>
    Public Sub ZoomInOutReset()
        Try
            Open()
            ' Each zoom in adds 10 to the starting 100, so two clicks give 120 in both the control
            ' and the label.
            Tab.ButtonItem33.PerformClick()
            Tab.ButtonItem33.PerformClick()
            Assert.Equal(120, Tab.WebControlMAINLB.Zoom)
            Assert.Equal("120", Tab.LabelZoom.Text)
            ' One zoom out (ButtonItem30) takes off 10: 110.
            Tab.ButtonItem30.PerformClick()
            Assert.Equal("110", Tab.LabelZoom.Text)
            ' Clicking the label resets to 100; the control changes at once, but the label text is
            ' awaited.
            Tab.LabelZoom.PerformClick()
            Assert.Equal(100, Tab.WebControlMAINLB.Zoom)
            Assert.True(Ui.WaitFor(Function() Tab.LabelZoom.Text = "100"))
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' The page info panel opens from the menu, the page icon and the security badge, and closes.
    <Fact>
    Public Sub PageInfoPanel()
        Try
            Open()
            ' ButtonItem23 opens the panel from the menu; the trust text is filled in
            ' asynchronously, so it is awaited.
            Tab.ButtonItem23.PerformClick()
            Assert.True(Tab.PageInfoPanel.Visible)
            Assert.True(Ui.WaitFor(Function() Tab.INFOsitetrust.Text = "Unauthenticated"))
            Assert.Equal(Tab.WebControlMAINLB.Source.ToString(), Tab.INFOaddress.Text)
            Assert.Equal("Normal", Tab.INFOcontentstatus.Text)
            Assert.Equal("(Not Available)", Tab.INFOverified.Text)
            ' A plain file: start page is neither secure nor verified, so neither security badge
            ' shows.
            Assert.False(Tab.SafePanel.Visible OrElse Tab.BrokenSafe.Visible)
            ' PanelEx2 closes the panel.
            Raise(Tab.PanelEx2, "OnClick", EventArgs.Empty)
            Assert.False(Tab.PageInfoPanel.Visible)
            ' Each badge is clicked while the panel is hidden, and Hide between clicks makes every
            ' click prove itself on its own.
            For Each badge As Control In {Tab.SafePanel, Tab.SafeBtn, Tab.Label2}
                Raise(badge, "OnClick", EventArgs.Empty)
                Assert.True(Tab.PageInfoPanel.Visible)
                Tab.PageInfoPanel.Hide()
            Next
            ' The page icon toggles: a second click on PictureBox1 hides the panel.
            Raise(Tab.PictureBox1, "OnClick", EventArgs.Empty)
            Assert.True(Tab.PageInfoPanel.Visible)
            Raise(Tab.PictureBox1, "OnClick", EventArgs.Empty)
            Assert.False(Tab.PageInfoPanel.Visible)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' Save HTML (the menu's and the Source page's) writes exactly the Source box to the chosen
    ' file; print to PDF into a chosen folder or beside a chosen file, with the print notification.
    <Fact>
    Public Sub SaveAndPrintToPdf()
        Try
            Open()
            ' Each TempFolder is new, so the file cannot exist before the save.
            Dim saved = Path.Combine(TempFolder(), "saved.html")
            Dim page = "<html><b>kept words</b></html>"
            ' The Source box is set by hand to text unlike the page, so a match proves the save
            ' writes the box, not the loaded document.
            Tab.FastColoredTextBox1.Text = page
            ' The answer is registered before the click because the save dialog is modal and
            ' PerformClick returns only after it closes.
            AnswerFile("Save HTML ...", saved, "Save")
            Tab.ButtonItem22.PerformClick()
            Assert.Equal(page, File.ReadAllText(saved))
            ' Deleted so the second path is proven to write the file again.
            File.Delete(saved)
            ' ButtonItem9 opens the developer tools on the Source page, whose Save button is the
            ' second path.
            Tab.ButtonItem9.PerformClick()
            AnswerFile("Save HTML ...", saved, "Save")
            Tab.Save.PerformClick()
            Assert.Equal(page, File.ReadAllText(saved))
            Dim folder = TempFolder()
            ' The folder dialog is answered by reading its private owner field as the
            ' FolderBrowserDialog and setting SelectedPath before OK; renaming that field would
            ' break this reflection.
            Answer("Browse For Folder", Sub(d)
                                            CType(d.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(d), FolderBrowserDialog).SelectedPath = folder
                                            Click(d, "OK")
                                        End Sub)
            ' ButtonItem4 prints into the chosen folder, and the output is named after the page
            ' title.
            Tab.ButtonItem4.PerformClick()
            Assert.True(Ui.WaitFor(Function() Tab.PrintNotificationPic.Visible))
            ' Waits for the file and for printing to end together, so the next print does not
            ' start while one is running.
            Assert.True(Ui.WaitFor(Function() File.Exists(Path.Combine(folder, "Start Page.txt")) AndAlso Not Tab.WebControlMAINLB.IsPrinting))
            Dim other = TempFolder()
            ' Button9 asks for a file instead; the output lands in that file's folder under the
            ' page title, not as page.pdf.
            AnswerFile("Print To PDF ...", Path.Combine(other, "page.pdf"), "Save")
            Tab.Button9.PerformClick()
            Assert.True(Ui.WaitFor(Function() File.Exists(Path.Combine(other, "Start Page.txt"))))
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' A download shows the downloads bar with its count; the Downloader and the downloads
    ' manager open from the tab; the bar closes.
    <Fact>
    Public Sub DownloadsBarAndWindows()
        Try
            Open()
            ' New Byte(999) has indexes 0 to 999, so 1000 zero bytes in a .zip; navigating to it
            ' starts a download instead of a page.
            Dim zip = Path.Combine(TempFolder(), "file.zip")
            File.WriteAllBytes(zip, New Byte(999) {})
            Go(New Uri(zip).AbsoluteUri)
            Assert.True(Ui.WaitFor(Function() Tab.ActiveDownloadsPanel.Visible))
            ' The newest entry in the core's download list must be this one, with the zip's file
            ' address as its Url.
            Dim item = WebCore.Downloads.Last()
            Assert.Equal(New Uri(zip), item.Url)
            ' The count reads 0 once the download has ended, and the saved copy must exist by
            ' then; it is deleted so no file is left behind.
            Assert.True(Ui.WaitFor(Function() Tab.DownloadsCount.Text = "Active Downloads: 0" AndAlso File.Exists(item.SavePath)))
            File.Delete(item.SavePath)
            ' ButtonItem20 closes the bar, ButtonItem34 opens the Downloader and ButtonItem35 the
            ' downloads manager.
            Tab.ButtonItem20.PerformClick()
            Assert.False(Tab.ActiveDownloadsPanel.Visible)
            Tab.ButtonItem34.PerformClick()
            Assert.True(Global.MelreRia.My.MyProject.Forms.Downloader.Visible)
            Tab.ButtonItem35.PerformClick()
            Dim manager = Global.MelreRia.My.MyProject.Forms.Downloads_Manager
            Assert.True(manager.Visible)
            ' The manager is hidden and the bar shown again so that ButtonX7 on the bar is checked
            ' as a separate way to open the manager.
            manager.Hide()
            Tab.ActiveDownloadsPanel.Show()
            Tab.ButtonX7.PerformClick()
            Assert.True(manager.Visible)
            ' PanelEx5 closes the bar.
            Raise(Tab.PanelEx5, "OnClick", EventArgs.Empty)
            Assert.False(Tab.ActiveDownloadsPanel.Visible)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' The developer tools' pages, live HTML editing, the console, the editor buttons and close.
    <Fact>
    Public Sub DeveloperTools()
        Try
            Open()
            ' Each menu button must show the tools with their splitter and select its own page:
            ' ButtonItem11, 10, 24 and 9 go to pages 2, 3, 4 and 1.
            For Each pair In {Tuple.Create(Tab.ButtonItem11, Tab.SuperTabItem2), Tuple.Create(Tab.ButtonItem10, Tab.SuperTabItem3),
                              Tuple.Create(Tab.ButtonItem24, Tab.SuperTabItem4), Tuple.Create(Tab.ButtonItem9, Tab.SuperTabItem1)}
                pair.Item1.PerformClick()
                Assert.True(Tab.DeveloperTools.Visible AndAlso Tab.ExpandableSplitter1.Visible)
                Assert.Same(pair.Item2, Tab.SuperTabControl1.SelectedTab)
            Next
            Dim source = Tab.FastColoredTextBox1
            ' Setting Text alone does not reload; typing a space at the end is the edit that makes
            ' the page take the new HTML, titled Edited.
            source.Text = "<html><head><title>Edited</title></head></html>"
            source.Select(source.TextLength, 0)
            TypeKeys(source, " ")
            Assert.True(Loaded("Edited"))
            ' Undo removes only the typed space, and Redo puts it back, so the text ends with one
            ' space.
            Tab.Undo.PerformClick()
            Assert.Equal("<html><head><title>Edited</title></head></html>", source.Text)
            Tab.Redo.PerformClick()
            Assert.Equal("<html><head><title>Edited</title></head></html> ", source.Text)
            ' PropertiesWin toggles the property grid, which shows the Source box itself.
            Tab.PropertiesWin.PerformClick()
            Assert.True(Tab.PropertyGrid1.Visible)
            Assert.Same(source, Tab.PropertyGrid1.SelectedObject)
            Tab.PropertiesWin.PerformClick()
            Assert.False(Tab.PropertyGrid1.Visible)
            ' Button2 opens a form titled Find; it is looked up among the open forms because the
            ' tab has no field for it.
            Tab.Button2.PerformClick()
            Assert.True(Ui.WaitFor(Function() Application.OpenForms.Cast(Of Form)().Any(Function(f) f.Visible AndAlso f.Text = "Find")))
            ' A console message that starts with Error must show in red once it is selected in
            ' ListBox1.
            RaiseWebEvent("ConsoleMessage", New ConsoleMessageEventArgs With {.Message = "Error: no such thing", .LineNumber = 1})
            Tab.ListBox1.SelectedIndex = 0
            Assert.Equal("Error: no such thing", Tab.SelectedConsoleMsg.Text)
            Assert.Equal(Color.Red, Tab.SelectedConsoleMsg.ForeColor)
            ' ButtonItem24 opens the console page; Button20 empties the selected text of
            ' FastColoredTextBox2, Button18 brings it back and Button11 clears the message list.
            Tab.ButtonItem24.PerformClick()
            Dim console = Tab.FastColoredTextBox2
            console.Text = "console.clear"
            console.SelectAll()
            Tab.Button20.PerformClick()
            Assert.Equal("", console.Text)
            Tab.Button18.PerformClick()
            Assert.Equal("console.clear", console.Text)
            Tab.Button11.PerformClick()
            Assert.Empty(Tab.ListBox1.Items)
            ' ButtonItem18 closes the tools and the splitter together.
            Tab.ButtonItem18.PerformClick()
            Assert.False(Tab.DeveloperTools.Visible OrElse Tab.ExpandableSplitter1.Visible)
            ' A double-click on the lists with no item selected opens nothing.
            Raise(Tab.ListBoxGetIMAGES, "OnDoubleClick", EventArgs.Empty)
            Raise(Tab.ListBoxGetURLS, "OnDoubleClick", EventArgs.Empty)
            ' Nothing opened, so the tab on show is still this one.
            Assert.Same(Tab, Ui.CurrentTab(Main))
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' The mini browser's page in the developer tools: back, forward, reload, open in a tab.
    <Fact>
    Public Sub MiniBrowser()
        Try
            Open()
            ' ButtonItem40 opens the tools on the mini browser page, SuperTabItem5.
            Tab.ButtonItem40.PerformClick()
            Assert.True(Tab.DeveloperTools.Visible)
            Assert.Same(Tab.SuperTabItem5, Tab.SuperTabControl1.SelectedTab)
            ' Single fails unless exactly one web control sits on that page.
            Dim mini = Tab.SuperTabControlPanel5.Controls.OfType(Of Awesomium.Windows.Forms.WebControl)().Single()
            Dim one = Ui.Page("Mini one")
            mini.Source = New Uri(one)
            ' Each wait needs both the title and the end of loading, so a back or forward counts
            ' only once it has finished.
            Assert.True(Ui.WaitFor(Function() mini.Title = "Mini one" AndAlso Not mini.IsLoading))
            mini.Source = New Uri(Ui.Page("Mini two"))
            Assert.True(Ui.WaitFor(Function() mini.Title = "Mini two" AndAlso Not mini.IsLoading))
            ' ButtonX13 goes back, ButtonX12 forward, Button15 reloads and Button8 opens the mini
            ' page in a tab of the window.
            Tab.ButtonX13.PerformClick()
            Assert.True(Ui.WaitFor(Function() mini.Title = "Mini one" AndAlso Not mini.IsLoading))
            Tab.ButtonX12.PerformClick()
            Assert.True(Ui.WaitFor(Function() mini.Title = "Mini two" AndAlso Not mini.IsLoading))
            Ui.Page("Mini two", "again")
            ' The file behind the mini page's current address is rewritten, so Mini again proves
            ' that the reload read it again.
            File.WriteAllText(New Uri(mini.Source.ToString()).LocalPath, "<html><head><title>Mini again</title></head></html>")
            Tab.Button15.PerformClick()
            Assert.True(Ui.WaitFor(Function() mini.Title = "Mini again" AndAlso Not mini.IsLoading))
            Tab.Button8.PerformClick()
            ' Button8 makes a new tab current, so Tab is reassigned before Loaded checks it.
            Tab = Ui.CurrentTab(Main)
            Assert.True(Loaded("Mini again"))
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' Selected text shows the quick cuts; copy, speak and search it (with the chosen engine).
    <Fact>
    Public Sub SelectedTextQuickCuts()
        ' Holds the speech script and the file it writes; PATH is saved first so that finally can
        ' restore it.
        Dim voice = TempFolder()
        Dim oldPath = Environment.GetEnvironmentVariable("PATH")
        Try
            Dim words = Ui.Page("Words", "Cats and dogs at https://cat.example/a")
            ' Started on a page of words rather than through Open, so there is text to select.
            Main = Ui.Start(words)
            Tab = Ui.CurrentTab(Main)
            Assert.True(Loaded("Words"))
            ' The page text is read and selected through the web control's first child, cast to
            ' TextBox.
            Dim view = CType(Tab.WebControlMAINLB.Controls(0), TextBox)
            ' Characters 0 to 3 spell Cats.
            view.Select(0, 4)
            ' The quick cuts react to a key being released; Shift is the key that ends a keyboard
            ' selection.
            Raise(view, "OnKeyUp", New KeyEventArgs(Keys.ShiftKey))
            Assert.True(Tab.QCpanel.Visible)
            Raise(Tab.QCpanel, "OnClick", EventArgs.Empty)
            Assert.True(Tab.qcexpand.Visible AndAlso Tab.CopySelectText.Visible AndAlso Tab.SpeakSelectText.Visible AndAlso Tab.SearchSelectText.Visible)
            ' Clearing the clipboard before each copy proves that CopySelectText and ButtonItem26
            ' each copy on their own.
            Clipboard.Clear()
            Tab.CopySelectText.PerformClick()
            Assert.Equal("Cats", Clipboard.GetText())
            Clipboard.Clear()
            Tab.ButtonItem26.PerformClick()
            Assert.Equal("Cats", Clipboard.GetText())
            ' A shell script named espeak-ng copies whatever it reads on standard input into the
            ' file spoken; it is made executable and put first on PATH, so the test can read back
            ' what the speak button passed to it.
            File.WriteAllText(Path.Combine(voice, "espeak-ng"), "#!/bin/sh" & vbLf & "cat > """ & Path.Combine(voice, "spoken") & """" & vbLf)
            Process.Start("chmod", "+x " & Path.Combine(voice, "espeak-ng")).WaitForExit()
            Environment.SetEnvironmentVariable("PATH", voice & Path.PathSeparator & oldPath)
            Tab.SpeakSelectText.PerformClick()
            Assert.Equal("Cats", File.ReadAllText(Path.Combine(voice, "spoken")))
            ' The search uses the engine the program has selected, giving the address asserted
            ' below, and closes the expanded cuts.
            Tab.SearchSelectText.PerformClick()
            Assert.False(Tab.qcexpand.Visible)
            Assert.Equal("http://www.google.com/#q=Cats", Tab.WebControlMAINLB.Source.ToString())
            ' A secure address in the text opens as it is.
            WebCore.ResourceInterceptor = New NoNetwork()
            Tab.WebControlMAINLB.Source = New Uri(words)
            Assert.True(Loaded("Words"))
            ' Selects exactly the https address within the text.
            view.Select(view.Text.IndexOf("https"), "https://cat.example/a".Length)
            Raise(view, "OnKeyUp", New KeyEventArgs(Keys.ShiftKey))
            Raise(Tab.QCpanel, "OnClick", EventArgs.Empty)
            Tab.SearchSelectText.PerformClick()
            Assert.Equal("https://cat.example/a", Tab.WebControlMAINLB.Source.ToString())
            ' An empty selection hides the panel and its cuts when the key is released.
            view.Select(0, 0)
            Raise(view, "OnKeyUp", New KeyEventArgs(Keys.ShiftKey))
            Assert.False(Tab.QCpanel.Visible OrElse Tab.CopySelectText.Visible)
        Finally
            ' Undoes the set-up even when an assertion fails.
            Environment.SetEnvironmentVariable("PATH", oldPath)
            WebCore.ResourceInterceptor = Main
            Ui.Finish()
        End Try
    End Sub

    ' A site whose secure connection fails shows the certificate error panel, with its hover note.
    <Fact>
    Public Sub CertificateErrorPanel()
        ' A plain http server reached with https below, so the secure handshake fails.
        Using site As New Server(Http("200 OK", "<html><head><title>Plain</title></head></html>"))
            Try
                Open()
                Go(site.Url.Replace("http:", "https:"))
                ' WaitFor gets an explicit 20 here, unlike the other calls, and the wait also
                ' needs loading to end, because the panel must stay up after the load finishes.
                Assert.True(Ui.WaitFor(Function() Tab.CertificateErrorPanel.Visible AndAlso Not Tab.WebControlMAINLB.IsLoading, 20))
                ' After a pump the panel must still be showing, so no late event hides it.
                Ui.Pump()
                Assert.True(Tab.CertificateErrorPanel.Visible)
                ' Hovering over Label1 shows the note; leaving the note itself, not the label,
                ' hides it.
                Raise(Tab.Label1, "OnMouseHover", EventArgs.Empty)
                Assert.True(Tab.CertificateErrorPanelHover.Visible)
                Raise(Tab.CertificateErrorPanelHover, "OnMouseLeave", EventArgs.Empty)
                Assert.False(Tab.CertificateErrorPanelHover.Visible)
            Finally
                Ui.Finish()
            End Try
        End Using
    End Sub

    ' A crashed page shows the crash dialog with its cause.
    <Fact>
    Public Sub CrashDialogShowsTheCause()
        Try
            Open()
            Dim cause As String = Nothing
            ' Registered before the event because the crash dialog is modal; the handler reads the
            ' cause and presses OK so that RaiseWebEvent can return.
            Ui.WhenShown(Of CrashDialog)(Sub(d)
                                             cause = d.CrashCauseLabel.Text
                                             d.OK_Button.PerformClick()
                                         End Sub)
            ' The dialog's label must show the event's EventType text.
            RaiseWebEvent("Crashed", New CrashedEventArgs With {.EventType = "renderer gone", .Status = TerminationStatus.Crashed})
            Assert.Equal("renderer gone", cause)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' The page's context menu on a link (new tab, new window) and on an image (save, open in a
    ' new tab), and the page source.
    <Fact>
    Public Sub PageContextMenu()
        Try
            Dim picture = Path.Combine(TempFolder(), "pic.png")
            ' The Page resource saved as PNG gives a real image file whose bytes are compared
            ' later.
            Global.MelreRia.My.Resources.Page.Save(picture)
            Dim second = Ui.Page("Second")
            ' The link comes first, so character 0 of the page text lies in it; the image shows in
            ' the text as [pic], from its alt.
            Main = Ui.Start(Ui.Page("Menu page", "<a href=""" & second & """>Next</a> <img src=""" & New Uri(picture).AbsoluteUri & """ alt=""pic"">"))
            Tab = Ui.CurrentTab(Main)
            Assert.True(Loaded("Menu page"))
            Dim first = Tab
            ' On a link the menu offers a new tab but not save image.
            RightClick(0)
            Assert.True(first.WebControlContextMenu1.Visible AndAlso first.ToolStripNtab.Visible AndAlso Not first.ToolStripSaveImage.Visible)
            ' The new tab becomes current and loads Second; first stays the tab whose menu is
            ' used.
            MenuClick(first.ToolStripNtab)
            Tab = Ui.CurrentTab(Main)
            Assert.NotSame(first, Tab)
            Assert.True(Loaded("Second"))
            ' Back to first, since the menu entries below act on its page.
            SelectTab(first)
            ' Counted before the click so that the new window shows up as one more Form1.
            Dim windows = Application.OpenForms.OfType(Of Form1)().Count()
            RightClick(0)
            MenuClick(first.ToolStripNwindow)
            Assert.True(Ui.WaitFor(Function() Application.OpenForms.OfType(Of Form1)().Count() = windows + 1))
            Dim window = Application.OpenForms.OfType(Of Form1)().Last()
            Assert.True(Ui.WaitFor(Function() Ui.CurrentTab(window) IsNot Nothing AndAlso Ui.CurrentTab(window).WebControlMAINLB.Title = "Second"))
            ' Main comes to the front again after the new window took it.
            Main.Activate()
            Dim view = CType(first.WebControlMAINLB.Controls(0), TextBox)
            ' One past the start of [pic] puts the mouse inside the image marker.
            RightClick(view.Text.IndexOf("[pic]") + 1)
            Assert.True(first.ToolStripSaveImage.Visible AndAlso first.OpenImageInNewTabToolStripMenuItem.Visible AndAlso Not first.ToolStripNtab.Visible)
            Dim copy = Path.Combine(Ui.Files, "copy.png")
            ' Save As is answered with a file in Ui.Files, which finally deletes.
            AnswerFile("Save As", copy, "Save")
            MenuClick(first.ToolStripSaveImage)
            Assert.Equal(File.ReadAllBytes(picture), File.ReadAllBytes(copy))
            MenuClick(first.OpenImageInNewTabToolStripMenuItem)
            ' Opening the image in a new tab must load the image's own file address.
            Assert.Equal(New Uri(picture), Ui.CurrentTab(Main).WebControlMAINLB.Source)
            SelectTab(first)
            RightClick(0)
            ' ToolPageSource opens the tools on the Source page, SuperTabItem1.
            MenuClick(first.ToolPageSource)
            Assert.True(first.DeveloperTools.Visible)
            Assert.Same(first.SuperTabItem1, first.SuperTabControl1.SelectedTab)
        Finally
            Ui.Finish()
            ' Deleted after Finish, including when an assertion fails.
            File.Delete(Path.Combine(Ui.Files, "copy.png"))
        End Try
    End Sub

    ' A link that opens a new window opens a new tab; a login request and a file request show
    ' their badges. A page's window.close closes its own tab.
    <Fact>
    Public Sub PopUpsAndBadges()
        ' Every request gets 401, so loading this site must show the login badge.
        Using site As New Server(Http("401 Unauthorized", "<html><head><title>Members</title></head></html>"))
            Try
                Main = Ui.Start(Ui.Page("Pop page", "<a href=""" & Ui.Page("Second") & """ target=""_blank"">Pop</a>"))
                Tab = Ui.CurrentTab(Main)
                Assert.True(Loaded("Pop page"))
                Dim first = Tab
                ' target=_blank makes the link ask for a new window, which the tab turns into a
                ' new current tab.
                LeftClick(0)
                Tab = Ui.CurrentTab(Main)
                Assert.NotSame(first, Tab)
                Assert.True(Loaded("Second"))
                Go(site.Url)
                Assert.True(Loaded("Members"))
                Assert.True(Ui.WaitFor(Function() Tab.LoginBadge.Visible))
                ' SelectLocalFiles is raised directly with empty arguments, and the badge must
                ' show.
                RaiseWebEvent("SelectLocalFiles", New FileDialogEventArgs())
                Assert.True(Tab.FileSelectBadge.Visible)
                ' A page that closes its window closes its own tab, not the one on show.
                Dim shown = Tab
                ' The first tab's item is found through its panel and kept before the close so
                ' that its removal can be checked.
                Dim firstItem = CType(first.Parent, DevComponents.DotNetBar.SuperTabControlPanel).TabItem
                ' RaiseWebEvent acts on Tab, so Tab points at the first tab, making WindowClose
                ' come from its page.
                Tab = first
                RaiseWebEvent("WindowClose", New WindowCloseEventArgs())
                Assert.DoesNotContain(firstItem, Main.SuperTabControl1.Tabs.Cast(Of Object))
                ' Closing a tab that is not on show leaves the shown tab current.
                Assert.Same(shown, Ui.CurrentTab(Main))
            Finally
                Ui.Finish()
            End Try
        End Using
    End Sub

    ' The tab's menu opens Form1's pages, the about panel, a new tab and window, the HTML
    ' editor and My Collection, and exits.
    <Fact>
    Public Sub TabMenu()
        Try
            Open()
            ' Each menu button opens the program's settings tab on its own page of TabControl1.
            For Each pair In {Tuple.Create(Tab.ButtonItem1, Main.HistoryTabItem), Tuple.Create(Tab.ButtonItem7, Main.AppearanceTabItem),
                              Tuple.Create(Tab.ButtonItem15, Main.BookmarksTabItem), Tuple.Create(Tab.ButtonItem41, Main.AddonsTabItem),
                              Tuple.Create(Tab.ButtonItem3, Main.SettingsTabItem)}
                pair.Item1.PerformClick()
                Assert.True(Main.SettingsTab.Visible)
                Assert.Same(Main.SettingsTab, Main.SuperTabControl1.SelectedTab)
                Assert.Same(pair.Item2, Main.TabControl1.SelectedTab)
            Next
            ' ButtonItem16 opens the feedback tab; the browser tab is then selected again so that
            ' its own menu works.
            Tab.ButtonItem16.PerformClick()
            Assert.True(Main.FeedbackTab.Visible)
            Assert.Same(Main.FeedbackTab, Main.SuperTabControl1.SelectedTab)
            SelectTab(Tab)
            ' ButtonItem17 shows the about panel; PanelEx3 closes it, and Label9 closes it and
            ' opens the vendor page.
            Tab.ButtonItem17.PerformClick()
            Assert.True(Tab.AboutPanel.Visible)
            Raise(Tab.PanelEx3, "OnClick", EventArgs.Empty)
            Assert.False(Tab.AboutPanel.Visible)
            Tab.ButtonItem17.PerformClick()
            ' Counted before Label9: its page opens in a new tab and ButtonItem12 adds another, so
            ' there are two more.
            Dim tabs = Main.SuperTabControl1.Tabs.Count
            Raise(Tab.Label9, "OnClick", EventArgs.Empty)
            Assert.False(Tab.AboutPanel.Visible)
            ' Checked on the current tab, which is the one Label9 opened.
            Assert.Equal("http://www.vendor.example/", Ui.CurrentTab(Main).WebControlMAINLB.Source.ToString())
            Tab.ButtonItem12.PerformClick()
            Assert.Equal(tabs + 2, Main.SuperTabControl1.Tabs.Count)
            ' ButtonItem13 opens a second window; the count expects only Main before it.
            Tab.ButtonItem13.PerformClick()
            Assert.Equal(2, Application.OpenForms.OfType(Of Form1)().Count())
            ' ButtonItem36 and ButtonItem38 both open the HTML editor form; it is hidden after
            ' each so that the next click is checked alone.
            For Each item In {Tab.ButtonItem36, Tab.ButtonItem38}
                item.PerformClick()
                Assert.True(Global.MelreRia.My.MyProject.Forms.DesignModeFRM.Visible)
                Global.MelreRia.My.MyProject.Forms.DesignModeFRM.Hide()
            Next
            ' ButtonItem39 from the menu and ButtonX8 on the tab each show My Collection;
            ' SelectTab returns to the tab first.
            Tab.ButtonItem39.PerformClick()
            Assert.True(Global.MelreRia.My.MyProject.Forms.AppCol.Visible)
            Global.MelreRia.My.MyProject.Forms.AppCol.Hide()
            SelectTab(Tab)
            Tab.ButtonX8.PerformClick()
            Assert.True(Global.MelreRia.My.MyProject.Forms.AppCol.Visible)
            ' ButtonItem8 exits, so the window is disposed or at least hidden.
            Tab.ButtonItem8.PerformClick()
            Assert.True(Main.IsDisposed OrElse Not Main.Visible)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' A vendor new tab page shows the trusted page bar, which closes.
    <Fact>
    Public Sub TrustedPageBarCloses()
        Try
            Open()
            ' A new tab page address at the vendor's host; the page info button then shows the
            ' trusted bar labelled New Tab Page.
            Go("http://www.northwindsoftware.example/lbnewtab.html")
            ' Only the end of loading is awaited, not a title.
            Assert.True(Ui.WaitFor(Function() Not Tab.WebControlMAINLB.IsLoading))
            Tab.ButtonItem23.PerformClick()
            Assert.True(Ui.WaitFor(Function() Tab.TrustedBrowserPage.Visible))
            Assert.Equal("New Tab Page", Tab.Label25.Text)
            ' PanelEx7 closes the bar.
            Raise(Tab.PanelEx7, "OnClick", EventArgs.Empty)
            Assert.False(Tab.TrustedBrowserPage.Visible)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' A link dropped on the page opens in a new tab (the dropped text, not the data's type name).
    <Fact>
    Public Sub DroppedLinkOpensInANewTab()
        Try
            Open()
            Dim view = Tab.WebControlMAINLB.Controls(0)
            ' Text data holding a page address; Copy and Link are both allowed and the effect
            ' starts as None, so DragOver has to pick one.
            Dim drop As New DragEventArgs(New DataObject(DataFormats.Text, Ui.Page("Dropped")), 0, 1, 1, DragDropEffects.Copy Or DragDropEffects.Link, DragDropEffects.None)
            Raise(view, "OnDragOver", drop)
            Assert.NotEqual(DragDropEffects.None, drop.Effect)
            ' The same arguments are reused, so the drop sees the effect DragOver set.
            Raise(view, "OnDragDrop", drop)
            ' The drop opens a new tab, so Tab moves to the current one.
            Dim first = Tab
            Tab = Ui.CurrentTab(Main)
            Assert.NotSame(first, Tab)
            Assert.True(Loaded("Dropped"))
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' Starts the program with a local start page; Tab is its first tab.
    Private Sub Open()
        ' Ui.Start with no page starts on the local page titled Start Page, which every Open waits
        ' for.
        Main = Ui.Start()
        Tab = Ui.CurrentTab(Main)
        Assert.True(Loaded("Start Page"))
    End Sub

    Private Sub SelectTab(t As NewTab)
        ' A tab is selected through its parent panel's TabItem; Tab follows so that the helpers
        ' act on it.
        Main.SuperTabControl1.SelectedTab = CType(t.Parent, DevComponents.DotNetBar.SuperTabControlPanel).TabItem
        Tab = t
    End Sub

    ' Types the text into the address box and presses Enter (or clicks SearchBtn); gives the address
    ' the tab goes to.
    Private Function Go(text As String, Optional byButton As Boolean = False) As String
        Tab.TextBoxDropDown1.Text = text
        If byButton Then
            Tab.SearchBtn.PerformClick()
        Else
            Key(Tab.TextBoxDropDown1, Keys.Enter)
        End If
        ' Read right after the key or the click, so the result is the address the tab was sent to,
        ' whether or not it loads; callers wait with Loaded when they need the page.
        Return Tab.WebControlMAINLB.Source.ToString()
    End Function

    Private Function Loaded(title As String) As Boolean
        ' A title can still match while a load runs, so document ready, the title and loading
        ' ended must all hold together.
        Return Ui.WaitFor(Function() Tab.WebControlMAINLB.IsDocumentReady AndAlso Tab.WebControlMAINLB.Title = title AndAlso Not Tab.WebControlMAINLB.IsLoading)
    End Function

    ' Raises a control's own event as the window system does (OnClick, OnKeyUp ...).
    Private Shared Sub Raise(target As Control, method As String, e As EventArgs)
        ' The method is looked up by name on Control among non-public instance methods, so it must
        ' be an On method with one argument; invoking it still runs a control's override and its
        ' joined handlers, as real input would.
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    ' Raises one of the web control's events that the stand-in never raises itself (no script
    ' engine, no renderer process, no file inputs), through the handlers the tab joined to it.
    Private Sub RaiseWebEvent(name As String, e As EventArgs)
        ' The delegate is the private field named after the event with Event added; it holds every
        ' joined handler, and DynamicInvoke calls each with the web control as sender. If no
        ' handler has joined, the field is Nothing and the call throws.
        Dim handlers = CType(GetType(Awesomium.Windows.Forms.WebControl).GetField(name & "Event", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Tab.WebControlMAINLB), [Delegate])
        handlers.DynamicInvoke(Tab.WebControlMAINLB, e)
    End Sub

    ' The mouse on the page's text at a character: a move onto it, then a button released there.
    Private Sub RightClick(index As Integer)
        MouseOn(index, &H205)
    End Sub

    Private Sub LeftClick(index As Integer)
        MouseOn(index, &H202)
    End Sub

    Private Sub MouseOn(index As Integer, buttonUp As Integer)
        Dim view = CType(Tab.WebControlMAINLB.Controls(0), TextBox)
        ' The character's top-left point inside the box.
        Dim p = view.GetPositionFromCharIndex(index)
        ' Packs the point into one message argument, y in the high 16 bits and x in the low 16;
        ' the +2 and +3 move it inside the character. For a character at (10, 20): (23 << 16) Or
        ' 12 = 1507340.
        Dim position = ((p.Y + 3) << 16) Or (p.X + 2)
        ' The move is sent first, so the control sees the mouse over the character before the
        ' release.
        Send(view, &H200, 0, position)
        Send(view, buttonUp, 0, position)
    End Sub

    ' A click on an entry of the page's menu: the menu's ItemClicked, then the entry's Click.
    Private Shared Sub MenuClick(item As ToolStripItem)
        ' Raising ItemClicked on the owning menu runs the menu's own handler, as a real click
        ' would, before the entry's Click.
        GetType(ToolStrip).GetMethod("OnItemClicked", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(item.Owner, {New ToolStripItemClickedEventArgs(item)})
        item.PerformClick()
    End Sub

    Private Shared Function TempFolder() As String
        ' Under the system temp folder with a new GUID in the name (format N: 32 hex digits, no
        ' dashes), so folders never clash across tests; nothing here deletes them.
        Dim folder = Path.Combine(Path.GetTempPath(), "newtab-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ' A web server on this machine that gives every request the same response, after Released.
    Private Class Server
        Implements IDisposable

        ''' <summary>
        ''' Port 0 lets the system pick a free loopback port; Url is built from the port actually
        ''' bound after Start.
        ''' </summary>
        Private ReadOnly Listener As New TcpListener(IPAddress.Loopback, 0)
        ''' <summary>
        ''' Starts set, so replies go out at once unless a test resets it.
        ''' </summary>
        Public ReadOnly Released As New Threading.ManualResetEvent(True)
        Public ReadOnly Url As String

        Public Sub New(response As String)
            Listener.Start()
            Url = "http://127.0.0.1:" & CType(Listener.LocalEndpoint, IPEndPoint).Port & "/"
            Dim serving As New Threading.Thread(
                Sub()
                    ' Listener.Stop in Dispose makes AcceptTcpClient throw, which ends the loop;
                    ' the catch ends the thread quietly, and IsBackground keeps the thread from
                    ' holding the process open.
                    Try
                        Do
                            ' One connection at a time: a single read of up to 8192 bytes takes
                            ' the request, which is never parsed, so every path and method gets
                            ' the same reply.
                            Using client = Listener.AcceptTcpClient(), stream = client.GetStream()
                                Dim request(8191) As Byte
                                stream.Read(request, 0, request.Length)
                                ' Blocks for as long as Released is reset.
                                Released.WaitOne()
                                Dim bytes = Text.Encoding.UTF8.GetBytes(response)
                                ' Leaving the Using block closes the connection after the reply,
                                ' matching the Connection: close header.
                                stream.Write(bytes, 0, bytes.Length)
                            End Using
                        Loop
                    Catch ex As Exception
                    End Try
                End Sub) With {.IsBackground = True}
            serving.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Set first, so a thread waiting to reply can finish before the listener stops.
            Released.Set()
            Listener.Stop()
        End Sub
    End Class

    Private Shared Function Http(status As String, body As String) As String
        ' Content-Length counts the body's UTF-8 bytes; the 47-character ASCII body of the Served
        ' page gives 47.
        Return "HTTP/1.1 " & status & vbCrLf & "Content-Type: text/html" & vbCrLf & "Content-Length: " & Text.Encoding.UTF8.GetByteCount(body) & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & body
    End Function

    ' No network here: the search engines' addresses are refused before a request (many at once
    ' would keep Mono's name lookups busy for a minute).
    Private Class NoNetwork
        Implements IResourceInterceptor

        Public Function OnRequest(request As ResourceRequest) As ResourceResponse Implements IResourceInterceptor.OnRequest
            ' Returning Nothing supplies no response of its own, so each request goes ahead as the
            ' core would handle it.
            Return Nothing
        End Function

        Public Function OnFilterNavigation(request As NavigationRequest) As Boolean Implements IResourceInterceptor.OnFilterNavigation
            ' True filters the navigation out: every scheme except file is refused, so file: test
            ' pages still load.
            Return request.Url.Scheme <> "file"
        End Function
    End Class

    Private Shared Sub Key(target As Control, k As Keys)
        ' Passes the key as the message's key argument with no extra data; Go uses this to press
        ' Enter.
        Send(target, &H100, k, 0)
    End Sub

End Class
