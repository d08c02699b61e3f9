Imports System.Reflection
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Metro
Imports Microsoft.WindowsAPICodePack.Taskbar
Imports MelreRia

' The browser window's jobs through Form1 as the program creates it: Ui.Start shows the
' default Form1 with a local start page; controls are clicked as a user clicks them.
Public Class Form1Tests

    Private Const Bookmarks As String = "MelreRia3_Bookmarks.lbrb"

    ' "+" (Button2), the tab menu's New tab and the taskbar's Add Tab each open a tab with the
    ' start page; the "+" moves 190 px right per tab.
    <Fact>
    Public Sub NewTab()
        Try
            Dim main = Ui.Start()
            Assert.Equal(190, main.Button2.Left)
            Click(main.Button2)
            main.ButtonItem2.PerformClick()
            Taskbar(main, "Add Tab")
            Assert.Equal(4, BrowserTabs(main).Count)
            Assert.Equal(4 * 190, main.Button2.Left)
            Assert.Equal(4, main.TABCOUNTER)
            Assert.True(Loaded(main, "Start Page"))
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' A link opens in a new tab; an address that is not one shows the preview page.
    <Fact>
    Public Sub LinkInNewTab()
        Try
            Dim main = Ui.Start()
            main.NewLinkTab = Ui.Page("Linked")
            main.NewLinkTabClick()
            Assert.True(Loaded(main, "Linked"))
            main.NewLinkTab = "not an address"
            main.NewLinkTabClick()
            Assert.True(Loaded(main, "Preview"))
            Assert.Equal(3, BrowserTabs(main).Count)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' A link dropped on the tab strip opens in a new tab (the dropped text, not a type name).
    <Fact>
    Public Sub DropLinkOnTabStrip()
        Try
            Dim main = Ui.Start()
            Dim data As New DataObject(DataFormats.Text, Ui.Page("Dropped"))
            Invoke(Strip(main), "OnDragDrop", New DragEventArgs(data, 0, 10, 10, DragDropEffects.Copy, DragDropEffects.Copy))
            Assert.True(Loaded(main, "Dropped"))
            Assert.Equal(2, BrowserTabs(main).Count)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' Duplicate tab opens the current tab's page in a new tab.
    <Fact>
    Public Sub DuplicateTab()
        Try
            Dim main = Ui.Start()
            Ui.CurrentTab(main).WebControlMAINLB.Source = New Uri(Ui.Page("Original"))
            Assert.True(Loaded(main, "Original"))
            main.ButtonItem3.PerformClick()
            Assert.Equal(2, BrowserTabs(main).Count)
            Assert.True(Loaded(main, "Original"))
            Assert.Same(BrowserTabs(main)(1), main.SuperTabControl1.SelectedTab)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' New window opens a second browser window with the start page; a window opened for a
    ' link (NewWindowURL, NewWindowCreated) opens that link instead.
    <Fact>
    Public Sub NewWindow()
        Try
            Dim main = Ui.Start()
            main.ButtonItem4.PerformClick()
            Dim second = Application.OpenForms.OfType(Of Form1)().Single(Function(f) f IsNot main)
            Assert.Equal("MelreRia - New Window", second.Text)
            Assert.True(Loaded(second, "Start Page"))
            Dim third As New Form1
            third.NewWindowURL = Ui.Page("For The Window")
            third.NewWindowCreated = True
            third.Show()
            Assert.True(Loaded(third, "For The Window"))
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' With tab gestures on (CheckBoxX3) a middle-click or a double-click closes a tab, never the
    ' settings page; the tab menu's Close tab closes the selected tab. Each close moves "+" back.
    <Fact>
    Public Sub CloseTab()
        Try
            Dim main = Ui.Start()
            main.ButtonItem2.PerformClick()
            main.ButtonItem2.PerformClick()
            MiddleClick(Strip(main), 95)
            Assert.Equal(3, BrowserTabs(main).Count)
            main.CheckBoxX3.Checked = True
            MiddleClick(Strip(main), 95)
            Assert.Equal(2, BrowserTabs(main).Count)
            Assert.Equal(2, main.TABCOUNTER)
            Assert.Equal(2 * 190, main.Button2.Left)
            DoubleClick(Strip(main), 95, 13)
            Assert.Equal(1, BrowserTabs(main).Count)
            Taskbar(main, "Settings")
            MiddleClick(Strip(main), 95)
            Assert.True(main.SettingsTab.Visible)
            main.SuperTabControl1.SelectedTab = BrowserTabs(main)(0)
            main.ButtonItem5.PerformClick()
            Assert.Empty(BrowserTabs(main))
            Assert.Equal(190, main.Button2.Left)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' Closing saves every setting in each branch: one tab; several tabs with the warning off;
    ' several tabs with the warning on (ButtonX19), where LBMessageBox's Cancel keeps the window
    ' and OK saves and closes.
    <Fact>
    Public Sub CloseSavesInEachBranch()
        Try
            Dim main = Ui.Start()
            main.SearchEngineSelect.Text = "Ask"
            main.Close()
            Assert.True(main.IsDisposed)
            Assert.Equal("Ask", Ui.ReadSetting("MelreRia3_Settings4.lbrst"))

            main = Ui.Start()
            main.ButtonItem2.PerformClick()
            main.SearchEngineSelect.Text = "Amazon"
            main.Close()
            Assert.True(main.IsDisposed)
            Assert.Equal("Amazon", Ui.ReadSetting("MelreRia3_Settings4.lbrst"))

            main = Ui.Start()
            main.ButtonItem2.PerformClick()
            OpenSettings(main, main.Button5)
            main.ButtonX19.PerformClick()
            main.SearchEngineSelect.Text = "Bing Search"
            Ui.WhenShown(Of LBMessageBox)(Sub(d) d.Cancel_Button.PerformClick())
            main.Close()
            Assert.False(main.IsDisposed)
            Assert.Equal("Google Search", Ui.ReadSetting("MelreRia3_Settings4.lbrst"))
            Ui.WhenShown(Of LBMessageBox)(Sub(d) d.OK_Button.PerformClick())
            main.Close()
            Assert.True(main.IsDisposed)
            Assert.Equal("Bing Search", Ui.ReadSetting("MelreRia3_Settings4.lbrst"))
            Assert.Equal("yes", Ui.ReadSetting("MelreRia3_fnctVC.lbrst"))
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' ButtonX18 and ButtonX19 switch the warning off and on, one enabled at a time.
    <Fact>
    Public Sub WarningSwitch()
        Try
            Dim main = Ui.Start()
            OpenSettings(main, main.Button5)
            Assert.False(main.ButtonX18.Enabled)
            main.ButtonX19.PerformClick()
            Assert.True(main.CanMultiTbCls)
            Assert.False(main.ButtonX19.Enabled)
            main.ButtonX18.PerformClick()
            Assert.False(main.CanMultiTbCls)
            Assert.True(main.ButtonX19.Enabled)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' The settings page opens from the tab's menu; the sidebar switches its pages; Close
    ' settings hides it and moves "+" back.
    <Fact>
    Public Sub SettingsPages()
        Try
            Dim main = Ui.Start()
            Ui.CurrentTab(main).ButtonItem3.PerformClick()
            Assert.True(main.SettingsTab.IsSelected)
            Assert.Equal(2 * 190, main.Button2.Left)
            Dim pages = New Dictionary(Of Button, TabItem) From {{main.Button3, main.HistoryTabItem}, {main.Button4, main.AppearanceTabItem},
                {main.Button5, main.SettingsTabItem}, {main.Button6, main.BookmarksTabItem}, {main.Button12, main.AddonsTabItem}}
            For Each pair As KeyValuePair(Of Button, TabItem) In pages
                pair.Key.PerformClick()
                Assert.Same(pair.Value, main.TabControl1.SelectedTab)
            Next
            main.Button13.PerformClick()
            Assert.False(main.SettingsTab.Visible)
            Assert.Equal(190, main.Button2.Left)
            Assert.NotNull(Ui.CurrentTab(main))
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' The Settings page's start page, window state, search engine, tab gestures and remember
    ' tabs are kept across starts; the next start opens the new start page.
    <Fact>
    Public Sub SettingsKeptAcrossStarts()
        Try
            Dim main = Ui.Start()
            Dim home = Ui.Page("New Home")
            main.StartUpURL.Text = home
            main.CheckBoxX1.Checked = True
            main.SearchEngineSelect.Text = "Yahoo Search"
            main.CheckBoxX3.Checked = True
            main.CheckBoxX17.Checked = True
            main.Close()
            main = Relaunch()
            Assert.Equal(home, main.StartUpURL.Text)
            Assert.Equal("New Home", Ui.CurrentTab(main).WebControlMAINLB.Title)
            Assert.True(main.CheckBoxX1.Checked)
            Assert.Equal("Yahoo Search", main.SearchEngineSelect.Text)
            Assert.True(main.CheckBoxX3.Checked)
            Assert.True(main.CheckBoxX17.Checked)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' Load's restore cases of each settings file; an empty bookmark list is saved empty and comes
    ' back empty, not as a blank bookmark.
    <Fact>
    Public Sub SettingsFilesRestore()
        Try
            Dim main = Ui.Start()
            Assert.True(main.CheckBoxX2.Checked)
            Assert.False(main.CanMultiTbCls)
            Assert.False(main.CheckBoxX3.Checked)
            Assert.Equal("Google Search", main.SearchEngineSelect.Text)
            Assert.True(main.TabFontD.Checked)
            Assert.Empty(main.ListBox3.Items)
            main.Close()
            Assert.Equal("", File.ReadAllText(Path.Combine(Ui.Folder, Bookmarks)))
            main = Relaunch()
            Assert.Empty(main.ListBox3.Items)
            main.Close()

            Ui.WriteSetting("MelreRia3_SettingsSTARTwinstate.lbrst", "min")
            Ui.WriteSetting("MelreRia3_fnctVC.lbrst", "yes")
            Ui.WriteSetting("MelreRia3_Settings2.lbrst", "YES")
            Ui.WriteSetting("MelreRia3_Settings3.lbrst", "YES")
            Ui.WriteSetting("MelreRia3_Settings4.lbrst", "Twitter Search")
            Ui.WriteSetting(Bookmarks, "file:///a.html", "file:///b.html")
            main = Relaunch()
            Assert.True(main.CheckBoxX10.Checked)
            Assert.True(main.CanMultiTbCls)
            Assert.False(main.ButtonX19.Enabled)
            Assert.True(main.CheckBoxX17.Checked)
            Assert.True(main.CheckBoxX3.Checked)
            Assert.Equal("Twitter Search", main.SearchEngineSelect.Text)
            Assert.Equal({"file:///a.html", "file:///b.html"}, main.ListBox3.Items.Cast(Of String)())
            Assert.Equal({"file:///a.html", "file:///b.html"}, main.ListBoxItem.Items.Cast(Of String)())
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' The star opens the add panel with the page's address; Add puts it in the bookmarks and
    ' the tabs' list, checks the star (CanBookmark, kept by Timer1 for the selected page) and is
    ' saved; a double-click opens it in a new tab; the panel's Remove and the menu's Delete remove one.
    <Fact>
    Public Sub BookmarkAPage()
        Try
            Dim main = Ui.Start()
            Dim address = Ui.CurrentTab(main).WebControlMAINLB.Source.ToString
            Assert.True(main.CanBookmark)
            Click(main.BookmarkImageStatus)
            Assert.True(main.AddBookmarkPanel.Visible)
            Assert.Equal(address, main.TextBoxX1.Text)
            main.ButtonX5.PerformClick()
            Assert.False(main.AddBookmarkPanel.Visible)
            Assert.Equal({address}, main.ListBox3.Items.Cast(Of String)())
            Assert.Equal({address}, main.ListBoxItem.Items.Cast(Of String)())
            Assert.False(main.CanBookmark)
            Ui.CurrentTab(main).WebControlMAINLB.Source = New Uri(Ui.Page("Not Bookmarked"))
            Assert.True(Ui.WaitFor(Function() main.CanBookmark, 3))
            OpenSettings(main, main.Button6)
            DoubleClick(main.ListBox3, 20, 5)
            Assert.Equal(2, BrowserTabs(main).Count)
            Assert.True(Loaded(main, "Start Page"))
            main.Close()
            Assert.Equal(address, Ui.ReadSetting(Bookmarks))

            main = Relaunch()
            Click(main.BookmarkImageStatus)
            main.Button10.PerformClick()
            Assert.Empty(main.ListBox3.Items)
            Assert.True(main.CanBookmark)
            main.ListBox3.Items.Add("file:///c.html")
            main.ListBoxItem.Items.Add("file:///c.html")
            main.ListBox3.SelectedIndex = 0
            main.ButtonItem9.PerformClick()
            Assert.Empty(main.ListBox3.Items)
            Assert.Empty(main.ListBoxItem.Items)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' Each page title adds a history entry (time - title); a double-click opens it in a new tab.
    <Fact>
    Public Sub History()
        Try
            Dim main = Ui.Start()
            Ui.CurrentTab(main).WebControlMAINLB.Source = New Uri(Ui.Page("Visited"))
            Assert.True(Loaded(main, "Visited"))
            Assert.Equal(2, main.ListBox2.Items.Count)
            Dim entry = CType(main.ListBox2.Items(1), MetroTileItem)
            Assert.EndsWith(" - Visited", main.ListBox2.GetItemText(entry))
            Taskbar(main, "Settings")
            main.Button3.PerformClick()
            DoubleClick(main.ListBox2, 20, main.ListBox2.GetItemRectangle(1).Top + 5)
            Assert.Equal(2, BrowserTabs(main).Count)
            Assert.True(Loaded(main, "Visited"))
            Assert.Equal(entry.Text, Ui.CurrentTab(main).WebControlMAINLB.Source.ToString)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' The pictures of the Themes folder are listed; choosing one sets the background, is
    ' saved as the installed theme and comes back at the next start.
    <Fact>
    Public Sub ThemeFromCollection()
        Dim png = ThemePicture("Dusk")
        Try
            Dim main = Ui.Start()
            Dim theme = main.ItemPanel2.Items.OfType(Of ButtonItem)().Single(Function(i) i.Text = "Dusk.png")
            theme.PerformClick()
            Assert.True(main.BStyleI.Checked)
            Assert.Equal("Dusk.png", main.LabelThemeCurrent.Text)
            Assert.NotNull(main.ThemePictureBox.BackgroundImage)
            main.Close()
            Assert.Equal("Installedcr56GHJMhb7HaXUha", Ui.ReadSetting("MelreRia3_Settings5.lbrst"))
            main = Relaunch()
            Assert.Equal("Dusk.png", main.LabelThemeCurrent.Text)
            Assert.Equal(theme.Tooltip, main.LabelCurrentInstallTheme.Text)
            Assert.True(main.IsBackImage)
            Assert.NotNull(main.ThemePictureBox.BackgroundImage)
        Finally
            Ui.Finish()
            File.Delete(png)
        End Try
    End Sub

    ' Glass by default; the user's own picture (ButtonX8 browses for it) is kept
    ' as an image background.
    <Fact>
    Public Sub OwnPictureBackground()
        Dim picture = Path.Combine(Ui.Files, "own-picture.png")
        Using bmp As New Bitmap(40, 20)
            bmp.Save(picture, Imaging.ImageFormat.Png)
        End Using
        Try
            Dim main = Ui.Start()
            Assert.True(main.BStyleG.Checked)
            Assert.Null(main.ThemePictureBox.BackgroundImage)
            OpenSettings(main, main.Button4)
            AnswerFile("Choose a background picture", picture, "Open")
            main.ButtonX8.PerformClick()
            Assert.Equal(picture, main.TextBoxX4.Text)
            Assert.True(main.BStyleI.Checked)
            main.Close()
            Assert.Equal(picture, Ui.ReadSetting("MelreRia3_Settings5.lbrst"))
            main = Relaunch()
            Assert.Equal(picture, main.TextBoxX4.Text)
            Assert.True(main.BStyleI.Checked)
            Assert.NotNull(main.ThemePictureBox.BackgroundImage)
        Finally
            Ui.Finish()
            File.Delete(picture)
        End Try
    End Sub

    ' Apply font sets the selected tab's font as a custom font, kept across starts.
    <Fact>
    Public Sub TabFont()
        Try
            Dim main = Ui.Start()
            OpenSettings(main, main.Button4)
            Dim family = main.ComboBoxEx1.Items(0).ToString
            main.ComboBoxEx1.Text = family
            main.IntegerInput1.Value = 12
            main.Button11.PerformClick()
            Assert.Equal(12, main.SuperTabControl1.SelectedTabFont.Size)
            Assert.True(main.TabFontC.Checked)
            main.Close()
            main = Relaunch()
            Assert.Equal(family, main.SuperTabControl1.SelectedTabFont.Name)
            Assert.Equal(12, main.SuperTabControl1.SelectedTabFont.Size)
            Assert.True(main.TabFontC.Checked)
            main.Close()
            Assert.Equal("Custom", Ui.ReadSetting("MelreRia3_Settings6p3.lbrst"))
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' The add-ons page goes back and forward; a picture downloaded there goes into the Themes
    ' folder with its progress and joins the collection.
    <Fact>
    Public Sub AddonsPage()
        Dim source = Path.Combine(Ui.Folder, "Addon_Theme.png")
        Using bmp As New Bitmap(40, 20)
            bmp.Save(source, Imaging.ImageFormat.Png)
        End Using
        Try
            Dim main = Ui.Start()
            OpenSettings(main, main.Button12)
            Dim addons = AddonsControl(main)
            addons.Source = New Uri(Ui.Page("Store"))
            Assert.True(Ui.WaitFor(Function() addons.Title = "Store"))
            addons.Source = New Uri(Ui.Page("Store Two"))
            Assert.True(Ui.WaitFor(Function() addons.Title = "Store Two"))
            main.ButtonX13.PerformClick()
            Assert.True(Ui.WaitFor(Function() addons.Title = "Store"))
            main.ButtonX12.PerformClick()
            Assert.True(Ui.WaitFor(Function() addons.Title = "Store Two"))
            Dim before = main.ItemPanel2.Items.Count
            addons.Source = New Uri(source)
            Assert.True(Ui.WaitFor(Function() main.ItemPanel2.Items.Count = before + 1))
            Assert.True(File.Exists(Path.Combine(ThemesFolder, "Addon_Theme.png")))
            Assert.Equal(100, main.ProgressBarX1.Value)
            Assert.Equal("Store Two", addons.Title)
            main.Button9.PerformClick()
            Assert.Equal("http://www.vendor.example/", addons.Source.ToString)
        Finally
            Ui.Finish()
            File.Delete(Path.Combine(ThemesFolder, "Addon_Theme.png"))
        End Try
    End Sub

    ' A theme link that answers 404 leaves no file in the Themes folder, so the next start
    ' opens with the collection as it was.
    <Fact>
    Public Sub AddonsPageFailedTheme()
        Dim server = Serve(Sub(c)
                               c.Response.StatusCode = 404
                               c.Response.ContentType = "image/png"
                           End Sub)
        Try
            Dim main = Ui.Start()
            OpenSettings(main, main.Button12)
            Dim before = main.ItemPanel2.Items.Count
            Dim done = False
            AddHandler main.DownloaderClient.DownloadFileCompleted, Sub() done = True
            Dim addons = AddonsControl(main)
            addons.Source = New Uri(server.Prefixes.Single() & "Missing_Theme.png")
            Assert.True(Ui.WaitFor(Function() done))
            Assert.False(File.Exists(Path.Combine(ThemesFolder, "Missing_Theme.png")))
            main.Close()
            main = Relaunch()
            Assert.True(main.Visible)
            Assert.Equal(before, main.ItemPanel2.Items.Count)
        Finally
            Ui.Finish()
            server.Close()
        End Try
    End Sub

    ' The taskbar's buttons open a tab, the settings page (once) and My Collection, which
    ' shows the window's theme.
    <Fact>
    Public Sub TaskbarButtons()
        Try
            Dim main = Ui.Start()
            Taskbar(main, "Add Tab")
            Assert.Equal(2, BrowserTabs(main).Count)
            Taskbar(main, "Settings")
            Taskbar(main, "Settings")
            Assert.True(main.SettingsTab.IsSelected)
            Assert.Same(main.SettingsTabItem, main.TabControl1.SelectedTab)
            Assert.Equal(3 * 190, main.Button2.Left)
            main.LabelThemeCurrent.Text = "Some theme"
            Taskbar(main, "My Collection")
            Dim collection = Global.MelreRia.My.MyProject.Forms.AppCol
            Assert.True(collection.Visible)
            Assert.Equal("Some theme", collection.LabelThemeCurrent.Text)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' The tab's Full screen switches the window to full screen and back.
    <Fact>
    Public Sub FullScreen()
        Try
            Dim main = Ui.Start()
            Ui.CurrentTab(main).ButtonItem32.PerformClick()
            Assert.True(main.FullScreenModeCheck)
            Assert.Equal(FormBorderStyle.None, main.FormBorderStyle)
            Assert.True(main.TopMost)
            Ui.CurrentTab(main).ButtonItem32.PerformClick()
            Assert.False(main.FullScreenModeCheck)
            Assert.Equal(FormBorderStyle.Sizable, main.FormBorderStyle)
            Assert.False(main.TopMost)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' Private mode shows its label in the tab strip and keeps no history.
    <Fact>
    Public Sub PrivateMode()
        Try
            Dim main = Ui.Start()
            Dim history = main.ListBox2.Items.Count
            Ui.CurrentTab(main).ButtonItem14.PerformClick()
            Assert.True(main.PrivateModeLabel.Visible)
            Assert.Equal(2 * 190, main.Button2.Left)
            Ui.CurrentTab(main).WebControlMAINLB.Source = New Uri(Ui.Page("Private"))
            Assert.True(Loaded(main, "Private"))
            Assert.Equal(history, main.ListBox2.Items.Count)
            Ui.CurrentTab(main).ButtonItem14.PerformClick()
            Assert.False(main.PrivateModeLabel.Visible)
            Assert.Equal(190, main.Button2.Left)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' Send opens the feedback page in a new tab with the message and hides the feedback page;
    ' Cancel hides it.
    <Fact>
    Public Sub Feedback()
        Try
            Dim main = Ui.Start()
            Ui.CurrentTab(main).ButtonItem16.PerformClick()
            Assert.True(main.FeedbackTab.IsSelected)
            main.TextBoxX2.Text = "Ann"
            main.MessageFeedBack.Text = "Nice work"
            main.OK_Button.PerformClick()
            Assert.False(main.FeedbackTab.Visible)
            Assert.Equal(2, BrowserTabs(main).Count)
            Assert.Equal(2 * 190, main.Button2.Left)
            Assert.Contains("name=Ann", Ui.CurrentTab(main).WebControlMAINLB.Source.AbsoluteUri)
            Assert.Contains("message=Nice%20work", Ui.CurrentTab(main).WebControlMAINLB.Source.AbsoluteUri)
            Ui.CurrentTab(main).ButtonItem16.PerformClick()
            main.ButtonX1.PerformClick()
            Assert.False(main.FeedbackTab.Visible)
            Assert.Equal(2 * 190, main.Button2.Left)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' Clear browsing data lists the choices in ClearDataDialog; Clear empties history and
    ' bookmarks and flags the themes for the close; Cancel clears nothing.
    <Fact>
    Public Sub ClearBrowsingData()
        Try
            Dim main = Ui.Start()
            main.ListBox3.Items.Add("file:///a.html")
            OpenSettings(main, main.Button5)
            main.CheckBoxX5.Checked = True
            main.CheckBoxX6.Checked = True
            Ui.WhenShown(Of ClearDataDialog)(Sub(d) d.Cancel_Button.PerformClick())
            main.ButtonX6.PerformClick()
            Assert.Equal(1, main.ListBox2.Items.Count)
            main.CheckBoxX11.Checked = True
            Dim listed As Boolean() = Nothing
            Ui.WhenShown(Of ClearDataDialog)(Sub(d)
                                                  listed = {d.HistoryChecked.Visible, d.BookmarksChecked.Visible, d.CacheChecked.Visible, d.ThemesChecked.Visible}
                                                  d.OK_Button.PerformClick()
                                              End Sub)
            main.ButtonX6.PerformClick()
            Assert.Equal({True, True, False, True}, listed)
            Assert.Empty(main.ListBox2.Items)
            Assert.Empty(main.ListBox3.Items)
            Assert.True(main.ClearThemesOnExit)
            Assert.False(main.ClearCacheCheck)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' Dragging the empty strip beside the tabs moves the window.
    <Fact>
    Public Sub DragWindow()
        Try
            Dim main = Ui.Start()
            Dim start = main.Location
            Send(main.PictureBox12, &H201, 1, 10, 5)
            Send(main.PictureBox12, &H200, 1, 14, 8)
            Send(main.PictureBox12, &H202, 0, 10, 5)
            Assert.Equal(New Point(start.X + 4, start.Y + 3), main.Location)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' Every page request carries the program's User-Agent and Referrer (Form1.OnRequest).
    <Fact>
    Public Sub RequestIdentity()
        Dim agent As String = Nothing
        Dim referrer As String = Nothing
        Dim server = Serve(Sub(c)
                               agent = c.Request.UserAgent
                               referrer = c.Request.Headers("Referer")
                               Dim body = Text.Encoding.UTF8.GetBytes("<html><head><title>Served</title></head></html>")
                               c.Response.ContentType = "text/html"
                               c.Response.OutputStream.Write(body, 0, body.Length)
                           End Sub)
        Try
            Dim main = Ui.Start()
            Ui.CurrentTab(main).WebControlMAINLB.Source = New Uri(server.Prefixes.Single())
            Assert.True(Loaded(main, "Served"))
            Assert.EndsWith("MelreRia/3.0.0.0", agent)
            Assert.Equal("http://www.vendor.example", referrer)
        Finally
            Ui.Finish()
            server.Close()
        End Try
    End Sub

    ' The Settings page's start page buttons, block list, warning question and data choices;
    ' the quick access slots; the add-ons page's home; the bookmark list in a tab's drop-down and
    ' the bookmark menu's Open.
    <Fact>
    Public Sub OtherHandlers()
        Try
            Dim main = Ui.Start()
            Dim start = Ui.CurrentTab(main).WebControlMAINLB.Source.ToString
            main.ButtonItem10.PerformClick()
            Assert.True(main.SettingsTab.IsSelected)
            Assert.Same(main.SettingsTabItem, main.TabControl1.SelectedTab)
            main.ButtonX3.PerformClick()
            Assert.Equal("http://startpage.example/lbnewtab.html", main.StartUpURL.Text)
            main.ButtonX2.PerformClick()
            Assert.Equal(start, main.StartUpURL.Text)
            Dim shown = False
            Ui.WhenShown(Of BlockUrls)(Sub(d)
                                           shown = True
                                           d.Close()
                                       End Sub)
            main.ButtonX4.PerformClick()
            Assert.True(shown)
            main.ButtonX7.PerformClick()
            Assert.True({main.CheckBoxX5, main.CheckBoxX6, main.CheckBoxX7, main.CheckBoxX8, main.CheckBoxX9, main.CheckBoxX11}.All(Function(c) c.Checked))
            Dim question As String = Nothing
            Ui.WhenShown(Of LBMessageBox)(Sub(d)
                                               question = d.MsgTitle.Text
                                               d.OK_Button.PerformClick()
                                           End Sub)
            main.ButtonX20.PerformClick()
            Assert.Equal("Warning", question)
            main.ButtonItem11.PerformClick()
            Assert.Same(main.BookmarksTabItem, main.TabControl1.SelectedTab)
            Click(main.ButtonItem12)
            Assert.True(Global.MelreRia.My.MyProject.Forms.AppCol.Visible)

            Dim linked = Ui.Page("From Bookmark")
            main.ListBox3.Items.Add(linked)
            main.ListBox3.SelectedIndex = 0
            main.ButtonItem7.PerformClick()
            Assert.True(Loaded(main, "From Bookmark"))
            main.ListBoxItem.Items.Add(start)
            DoubleClick(main.ListBoxItem, 20, 5)
            Assert.True(Loaded(main, "Start Page"))
            Assert.Equal(1, BrowserTabs(main).Count)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' Removing the only entry brings back the close button, which closes the list; entries
    ' added stay when it is closed and opened again, are blocked in a tab and are back after a
    ' restart, with no lock screen when no password was set.
    <Fact>
    Public Sub BlockListKept()
        Try
            Dim main = Ui.Start()
            OpenSettings(main, main.Button5)
            Dim closedByButton = False
            BlockList(main, Sub(d)
                                d.TextBoxX4.Text = "solo.example"
                                Ui.WaitFor(Function() d.GlassButton8.Enabled)
                                d.GlassButton8.PerformClick()
                                Ui.WaitFor(Function() d.AreonButton1.Enabled)
                                d.ListBox1.SelectedItem = "solo.example"
                                d.AreonButton1.PerformClick()
                                d.Button1.PerformClick()
                                closedByButton = Not d.Visible
                                If d.Visible Then d.Close()
                            End Sub)
            Assert.True(closedByButton)
            BlockList(main, Sub(d)
                                For Each entry In {"one.example", "two.example"}
                                    d.TextBoxX4.Text = entry
                                    Ui.WaitFor(Function() d.GlassButton8.Enabled)
                                    d.GlassButton8.PerformClick()
                                Next
                                d.Close()
                            End Sub)
            Dim entries As String() = Nothing
            BlockList(main, Sub(d)
                                entries = d.ListBox1.Items.Cast(Of String).ToArray()
                                d.Close()
                            End Sub)
            Assert.Equal({"one.example", "two.example"}, entries)
            main.Button13.PerformClick()
            Ui.CurrentTab(main).TextBoxDropDown1.Text = "two.example"
            Ui.CurrentTab(main).SearchBtn.PerformClick()
            Assert.True(Ui.CurrentTab(main).BlockedURLpanel.Visible)
            main.Close()
            main = Relaunch()
            OpenSettings(main, main.Button5)
            Dim locked = True
            BlockList(main, Sub(d)
                                entries = d.ListBox1.Items.Cast(Of String).ToArray()
                                locked = d.PasswordScreen.Visible
                                d.Close()
                            End Sub)
            Assert.Equal({"one.example", "two.example"}, entries)
            Assert.False(locked)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' Get Current gives the tab's page, then a password locks the list; a wrong password (OK)
    ' shows the hint, the right one (Enter) opens it; both are logged in the old window's list, and
    ' the lock, with its hint, is back after a restart.
    <Fact>
    Public Sub BlockListPassword()
        Try
            Dim main = Ui.Start()
            Dim page = Ui.CurrentTab(main).WebControlMAINLB.Source.ToString
            OpenSettings(main, main.Button5)
            Dim current As String = Nothing
            BlockList(main, Sub(d)
                                d.TextBoxX4.Text = "locked.example"
                                d.AreonButton2.PerformClick()
                                current = d.TextBoxX4.Text
                                d.TextBoxX4.Text = "locked.example"
                                Ui.WaitFor(Function() d.GlassButton8.Enabled)
                                d.GlassButton8.PerformClick()
                                Ui.WaitFor(Function() d.AreonButton4.Enabled)
                                d.TextBoxX1.Text = "secret"
                                d.TextBoxX2.Text = "a hint"
                                d.AreonButton4.PerformClick()
                            End Sub)
            Dim lockedAtOpen = False
            Dim hintShown = False
            BlockList(main, Sub(d)
                                lockedAtOpen = d.PasswordScreen.Visible
                                d.TextBoxX3.Text = "wrong"
                                d.AreonButton5.PerformClick()
                                hintShown = d.HintLabel.Visible AndAlso d.HintLabel.Text = "a hint"
                                d.TextBoxX3.Text = "secret"
                                Ui.Send(d.TextBoxX3, &H100, Keys.Enter, 0)
                                lockedAtOpen = lockedAtOpen AndAlso Not d.PasswordScreen.Visible
                                d.AreonButton4.PerformClick()
                            End Sub)
            Assert.Equal(page, current)
            Assert.True(lockedAtOpen)
            Assert.True(hintShown)
            Assert.Equal({"Failed attempt to enter Blocked URLs password", "Login to Blocked URLs"}, Global.MelreRia.My.MyProject.Forms.MelreRia.ListBox2.Items.Cast(Of String).ToArray())
            main.Close()
            main = Relaunch()
            OpenSettings(main, main.Button5)
            Dim lockedAfterRestart = False
            BlockList(main, Sub(d)
                                lockedAfterRestart = d.PasswordScreen.Visible AndAlso d.TextBoxX1.Text = "secret"
                                d.TextBoxX3.Text = "wrong"
                                d.AreonButton5.PerformClick()
                                hintShown = d.HintLabel.Visible AndAlso d.HintLabel.Text = "a hint"
                                d.AreonButton6.PerformClick()
                            End Sub)
            Assert.True(lockedAfterRestart)
            Assert.True(hintShown)
        Finally
            Ui.Finish()
        End Try
    End Sub

#Region "Helpers"

    Private Shared ReadOnly ThemesFolder As String = Path.Combine(Environment.CurrentDirectory, "C:", "MelreRia", "Themes")

    ' Starts the program again on the settings files as they are (Ui.Start resets them first); the
    ' block list is made anew, as in a new process.
    Private Shared Function Relaunch() As Form1
        Global.MelreRia.My.MyProject.Forms.BlockUrls = Nothing
        Dim main = Global.MelreRia.My.MyProject.Forms.Form1
        main.Show()
        Ui.WaitFor(Function() Ui.CurrentTab(main) IsNot Nothing AndAlso Ui.CurrentTab(main).WebControlMAINLB.IsDocumentReady)
        Return main
    End Function

    ' Opens the block list from the Settings page's "Blocked sites..." and uses it while it is shown.
    Private Shared Sub BlockList(main As Form1, use As Action(Of BlockUrls))
        Ui.WhenShown(Of BlockUrls)(use)
        main.ButtonX4.PerformClick()
    End Sub

    ' Answers each request on localhost as told, until closed; its one prefix is the address.
    Private Shared Function Serve(respond As Action(Of Net.HttpListenerContext)) As Net.HttpListener
        Dim listener As New Net.HttpListener
        listener.Prefixes.Add("http://localhost:" & (20000 + New Random().Next(20000)) & "/")
        listener.Start()
        Dim handle As AsyncCallback = Nothing
        handle = Sub(r)
                     Try
                         Dim c = listener.EndGetContext(r)
                         listener.BeginGetContext(handle, Nothing)
                         respond(c)
                         c.Response.Close()
                     Catch ex As Exception
                     End Try
                 End Sub
        listener.BeginGetContext(handle, Nothing)
        Return listener
    End Function

    ' The add-ons page's web control.
    Private Shared Function AddonsControl(main As Form1) As Awesomium.Windows.Forms.WebControl
        Return CType(GetType(Form1).GetProperty("WebBrowser1", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(main), Awesomium.Windows.Forms.WebControl)
    End Function

    Private Shared Function Loaded(main As Form1, title As String) As Boolean
        Return Ui.WaitFor(Function() Ui.CurrentTab(main) IsNot Nothing AndAlso Ui.CurrentTab(main).WebControlMAINLB.Title = title)
    End Function

    Private Shared Function BrowserTabs(main As Form1) As List(Of SuperTabItem)
        Return main.SuperTabControl1.Tabs.OfType(Of SuperTabItem)().Where(Function(t) t IsNot main.SettingsTab AndAlso t IsNot main.FeedbackTab).ToList()
    End Function

    Private Shared Function Strip(main As Form1) As Control
        Return main.SuperTabControl1.Controls.Cast(Of Control)().First(Function(c) c.GetType().Name = "TabStripView")
    End Function

    ' Opens the settings page with the quick access button beside the tabs, then a page of its sidebar.
    Private Shared Sub OpenSettings(main As Form1, sidebarButton As Button)
        Click(main.PictureBox9)
        sidebarButton.PerformClick()
    End Sub

    ' The Windows taskbar is a host: its thumbnail button raises the click.
    Private Shared Sub Taskbar(main As Form1, tooltip As String)
        TaskbarManager.Instance.ThumbnailToolBars.Buttons(main.Handle).Last(Function(b) b.Tooltip = tooltip).PerformClick()
        Ui.Pump(0.1)
    End Sub

    ' A picture in the Themes folder.
    Private Shared Function ThemePicture(name As String) As String
        Directory.CreateDirectory(ThemesFolder)
        Dim png = Path.Combine(ThemesFolder, name & ".png")
        Using bmp As New Bitmap(40, 20)
            bmp.Save(png, Imaging.ImageFormat.Png)
        End Using
        Return png
    End Function

    Private Shared Sub Invoke(target As Control, method As String, e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
        Ui.Pump(0.1)
    End Sub

    ' The mouse reaches a control as the window system hands it over: as messages to its WndProc.
    Private Shared Sub Send(target As Control, msg As Integer, keys As Integer, x As Integer, y As Integer)
        Ui.Send(target, msg, keys, (y << 16) Or x)
    End Sub

    Private Shared Sub Click(target As Control)
        Send(target, &H201, 1, 5, 5)
        Send(target, &H202, 0, 5, 5)
        Ui.Pump(0.1)
    End Sub

    Private Shared Sub DoubleClick(target As Control, x As Integer, y As Integer)
        Send(target, &H201, 1, x, y)
        Send(target, &H202, 0, x, y)
        Send(target, &H203, 1, x, y)
        Send(target, &H202, 0, x, y)
        Ui.Pump(0.1)
    End Sub

    Private Shared Sub MiddleClick(target As Control, x As Integer)
        Send(target, &H207, &H10, x, 13)
        Send(target, &H208, 0, x, 13)
        Ui.Pump(0.1)
    End Sub

#End Region

End Class
