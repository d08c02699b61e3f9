' Restores the browser window from one-line settings files beside the executable: the window
' state, bookmarks, start page, tab-closing choice, background theme, tab font, tab options and
' block list. It also installs the handlers for the thumbnail buttons and theme downloads. Tab
' creation is shared by several methods. Each one moves Button2 190 pixels right, narrows
' PictureBox12 by 190, creates a SuperTabControl1 tab and puts a docked NewTab in it. The NewTab's
' web control opens an address taken from a shared field: StartUpURL, NewLinkTab, NewDraggedLink
' or NewWindowURL. Closing a tab or hiding a page moves the strip back by 190. History, bookmarks
' and themes are kept in ListBox2, ListBox3 with ListBoxItem, and BackImage with IsBackImage.
Imports Awesomium.Core
Imports System.IO
Imports DevComponents.DotNetBar
Imports Microsoft.WindowsAPICodePack.Taskbar
Imports DevComponents.DotNetBar.Metro
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Subrutines
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Empties the theme collection before the Themes folder is scanned further down, so each
        ' picture is listed once.
        RefreshThemes()
        ' This read is outside any Try, so a missing file ends Load with an exception here. An
        ' empty file makes ReadLine return Nothing, and the ToString call then throws. "normal" is
        ' tested before "max" and "min", so the first match wins. A line matching none of them
        ' leaves the window state and the three checkboxes as they are.
        Dim WinStateReader As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\MelreRia3_SettingsSTARTwinstate.lbrst")
        Dim WinState As String = WinStateReader.ReadLine.ToString
        If WinState.Contains("normal") Then
            CheckBoxX2.Checked = True
            Me.WindowState = FormWindowState.Normal
        ElseIf WinState.Contains("max") Then
            CheckBoxX1.Checked = True
            Me.WindowState = FormWindowState.Maximized
        ElseIf WinState.Contains("min") Then
            CheckBoxX10.Checked = True
            Me.WindowState = FormWindowState.Minimized
        End If
        WinStateReader.Close()


        'Test for directory
        If My.Computer.FileSystem.DirectoryExists("C:\MelreRia\Themes") Then
            'All exists, do nothing.
        ElseIf My.Computer.FileSystem.DirectoryExists("C:\MelreRia\Themes") = False Then
            ' Creating the folder here means the GetFiles scan below always finds it, even on a
            ' first run.
            My.Computer.FileSystem.CreateDirectory("C:\MelreRia\Themes")
        End If
        ' All three taskbar thumbnail buttons share one handler, and it is attached before the
        ' buttons are added to the taskbar.
        AddHandler Btn1.Click, AddressOf ThumbnailButton_Click
        AddHandler Btn2.Click, AddressOf ThumbnailButton_Click
        AddHandler Btn3.Click, AddressOf ThumbnailButton_Click
        ' WebCore raises Download for every web control, so the handler itself filters by sender.
        AddHandler WebCore.Download, AddressOf WebbrowserAddOnDownload_Begin
        ' The completion and progress handlers drive ProgressBarX1 and add a finished .png
        ' download to the theme collection.
        AddHandler DownloaderClient.DownloadFileCompleted, AddressOf DownloaderClient_DownloadFileCompleted
        AddHandler DownloaderClient.DownloadProgressChanged, AddressOf DownloadProgressChanged
        ' Reading Me.Handle here forces the window handle to exist before the thumbnail buttons
        ' are attached. All three buttons share ThumbnailButton_Click.
        TaskbarManager.Instance.ThumbnailToolBars.AddButtons(Me.Handle, Btn1, Btn2, Btn3)
        ' ComboBoxEx1 is filled before the tab font is restored below, where its Text is set from
        ' the settings file.
        ComboBoxEx1.LoadFonts()

        'AERO DWN
        Dim pMargin As New MARGINS
        ' Only the top margin is non-zero, so the glass frame extends 28 pixels down into the
        ' client area and the other three edges stay unchanged. FullScreenModeNO applies the same
        ' values again.
        pMargin.cxLeftWidth = 0
        pMargin.cxRightWidth = 0
        pMargin.cyTopHeight = 28
        pMargin.cyBottomHeight = 0 'for theme TEST.
        Dim hwnd As IntPtr = Me.Handle
        Dim result As Integer = DwmExtendFrameIntoClientArea(hwnd, pMargin)

        Try
            ' The bookmark file is read twice, once for ListBox3 on the settings page and once for
            ' ListBoxItem in the address drop-down. Both lists therefore start with the same lines
            ' in file order. If the file is missing, the error is swallowed and both lists stay
            ' empty.
            Dim objReaders As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\MelreRia3_Bookmarks.lbrb")
            Do While objReaders.Peek() > -1
                ListBox3.Items.Add(objReaders.ReadLine())
            Loop
            objReaders.Close()
            Dim objReaderT As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\MelreRia3_Bookmarks.lbrb")
            Do While objReaderT.Peek() > -1
                ListBoxItem.Items.Add(objReaderT.ReadLine())
            Loop
            objReaderT.Close()
        Catch ex As Exception
        End Try
        ' The first line is the start page. NewTabClick and FirstTabClick build a Uri from it, so
        ' text that is not an absolute address makes them throw.
        Dim objReader As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\MelreRia3_Settings.lbrst")
        StartUpURL.Text = objReader.ReadLine()
        objReader.Close()
        ' Only the exact text "yes" turns on CanMultiTbCls; any other line, or an empty file,
        ' turns it off. ButtonX18 and ButtonX19 are enabled opposite to each other, as their click
        ' handlers do, so exactly one of them is ever enabled.
        Dim objReader10 As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\MelreRia3_fnctVC.lbrst")
        Dim MultiTabCloseData As String
        MultiTabCloseData = objReader10.ReadLine()
        objReader10.Close()
        If MultiTabCloseData = "yes" Then
            CanMultiTbCls = True
            ButtonX19.Enabled = False
            ButtonX18.Enabled = True
        Else
            CanMultiTbCls = False
            ButtonX19.Enabled = True
            ButtonX18.Enabled = False
        End If
        ' model selects the background style. "Glass" is tested before "Image", so a value
        ' containing both counts as glass. A value containing neither leaves BackImage and both
        ' style checkboxes as the designer set them.
        Dim objReaderX2 As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\MelreRia3_Settings5p2.lbrst")
        Dim model As String = objReaderX2.ReadLine
        objReaderX2.Close()
        'ADD THEMES (inst) HERE
        Dim ThemesFolder As New DirectoryInfo("C:\MelreRia\Themes")
        Dim files() As FileInfo = ThemesFolder.GetFiles("*.*")
        Dim filedl As FileInfo
        For Each filedl In files
            If filedl.Extension = ".png" Then
                Me.AddTheme_ToCollection(filedl.Name, filedl.FullName)
            End If
        Next
        If model.Contains("Glass") Then
            IsBackImage = False
            BackImage = Nothing
            BStyleI.Checked = False
            BStyleG.Checked = True
        ElseIf model.Contains("Image") Then
            ' All three theme files are read before settings5data is tested, so each must exist
            ' even when its value is not used. Tname is the installed theme's label and InsImgUrl
            ' is its picture path.
            Dim objReaderX3 As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\MelreRia3_Settings5.lbrst")
            Dim settings5data As String = objReaderX3.ReadLine
            objReaderX3.Close()
            'Installed Theme
            Dim TX As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\MelreRia3_Settings5-Themes.lbrst")
            Dim Tname As String = TX.ReadLine
            TX.Close()
            Dim objReaderX6 As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\MelreRia3_Settings5-Themes2.lbrst")
            Dim InsImgUrl As String = objReaderX6.ReadLine
            objReaderX6.Close()
            ' settings5data is compared with two fixed marker strings. Any other value is taken as
            ' the path of a custom picture.
            If settings5data = "GlassYHnVGTghXY7VFG5g6Y78j" Then
                Me.LabelThemeCurrent.Text = "(none)"
                Me.BStyleG.Checked = True
                Me.BStyleI.Checked = False
                Me.IsBackImage = False
            ElseIf settings5data = "Installedcr56GHJMhb7HaXUha" Then
                'Installed Theme
                Me.BStyleG.Checked = False
                Me.BStyleI.Checked = True
                Me.LabelThemeCurrent.Text = Tname.ToString
                Me.LabelThemeCurrent.ForeColor = Color.White
                ' PanelPrev and BackImage each load their own Image from the same path. A missing
                ' file throws out of Load here, because this step is not inside a Try.
                Me.PanelPrev.BackgroundImage = Image.FromFile(InsImgUrl.ToString)
                Me.BackImage = Image.FromFile(InsImgUrl.ToString)
                Me.LabelCurrentInstallTheme.Text = InsImgUrl.ToString
                Me.ThemePictureBox.BackgroundImage = Me.BackImage
                Me.IsBackImage = True
            Else
                Me.BStyleI.Checked = True
                Me.BStyleG.Checked = False
                ' TextBoxX4 is non-empty only for a custom picture, as ButtonX8_Click also sets
                ' it. Theme_Click empties it.
                Me.TextBoxX4.Text = settings5data
                BackImage = Image.FromFile(TextBoxX4.Text)
                Me.ThemePictureBox.BackgroundImage = Me.BackImage
                Me.IsBackImage = True
            End If
        End If
        ' "Default" keeps the designer's tab font. Any other value makes Load read the font name
        ' from the 6p1 file and the size from the 6p2 file. objReaderX7 is closed on both
        ' branches.
        Dim objReaderX7 As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\MelreRia3_Settings6p3.lbrst")
        Dim settings6p3data As String = objReaderX7.ReadLine
        If settings6p3data = "Default" Then
            objReaderX7.Close()
        Else
            'Font
            Dim objReaderX7p1d As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\MelreRia3_Settings6p1.lbrst")
            Dim settings6p1data As String = objReaderX7p1d.ReadLine
            Me.ComboBoxEx1.Text = settings6p1data
            Me.TabFontC.Checked = True
            objReaderX7p1d.Close()
            Dim objReaderX7p2d As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\MelreRia3_Settings6p2.lbrst")
            Dim settings6p2data As String = objReaderX7p2d.ReadLine
            ' The size is written as text, and the Font below is built from IntegerInput1.Value.
            Me.IntegerInput1.Text = settings6p2data
            objReaderX7p2d.Close()

            Try
                ' A size the Font constructor rejects, such as 0, throws ArgumentException. That
                ' error is swallowed, so SelectedTabFont stays unchanged while TabFontC is still
                ' checked.
                Me.SuperTabControl1.SelectedTabFont = New Font(Me.ComboBoxEx1.Text, Me.IntegerInput1.Value)
            Catch ex As Exception
            End Try

            'Finished Font
            objReaderX7.Close()
        End If

        'Remember Tabs #2 Code
        Try
            ' The three reads share one Try, so a failure skips all later reads. For example, a
            ' missing Settings2 file leaves CheckBoxX3 and SearchEngineSelect at their designer
            ' values. Only the exact text "YES" checks a box.
            Dim objReaderRT2 As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\MelreRia3_Settings2.lbrst")
            Dim objReaderRT2D As String = objReaderRT2.ReadLine()
            If objReaderRT2D = "YES" Then
                Me.CheckBoxX17.Checked = True
            Else
                Me.CheckBoxX17.Checked = False
            End If
            objReaderRT2.Close()

            ' SingleTab Mode 
            Dim objReaderSTM As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\MelreRia3_Settings3.lbrst")
            Dim objReaderSTM2 As String = objReaderSTM.ReadLine()
            If objReaderSTM2 = "YES" Then
                ' CheckBoxX3 decides whether a middle-click or double-click on the tab strip may
                ' close the selected tab (see the two handlers below).
                Me.CheckBoxX3.Checked = True
            Else
                Me.CheckBoxX3.Checked = False
            End If
            objReaderSTM.Close()

            ' Search Engine Selected
            Dim objReaderSEG As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\MelreRia3_Settings4.lbrst")
            Me.SearchEngineSelect.Text = objReaderSEG.ReadLine()
            objReaderSEG.Close()
        Catch ex As Exception

        End Try

        Try
            ' The list is cleared first so that loading again does not duplicate entries. One line
            ' of the first file becomes one blocked entry, and the next two files fill TextBoxX1
            ' and TextBoxX2, the latter mirrored into HintLabel.
            BlockUrls.ListBox1.Items.Clear()
            Dim objReaderBL As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\LB_BGJUKYh7g9UN.lbrbl")
            Do While objReaderBL.Peek() > -1
                BlockUrls.ListBox1.Items.Add(objReaderBL.ReadLine())
            Loop
            objReaderBL.Close()
            Dim objReaderBL2 As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\LB_Y5E6CVYYDHWJjbjsa88bDS.lbrph")
            BlockUrls.TextBoxX1.Text = objReaderBL2.ReadLine()
            objReaderBL2.Close()
            Dim objReaderBL3 As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\LB_79tvb876R867rV8.lbrpw")
            BlockUrls.TextBoxX2.Text = objReaderBL3.ReadLine()
            BlockUrls.HintLabel.Text = BlockUrls.TextBoxX2.Text
            objReaderBL3.Close()
            ' PasswordScreen is shown only when all three block-list files are read without an
            ' exception. Any failure hides it.
            BlockUrls.PasswordScreen.Show()
        Catch ex As Exception
            BlockUrls.PasswordScreen.Hide()
        End Try


        ' Repaints the form so the restored background and layout show at once.
        Me.Refresh()

    End Sub
    ''' <summary>
    ''' Normal is set before the border is removed, so the zero location and primary-monitor size
    ''' apply to a restored window. TopMost keeps it above the taskbar. Leaving full screen restores
    ''' a sizable border and maximizes the window.
    ''' </summary>
    Private Sub FullScreen(ByVal Enable As Boolean)
        If Enable Then
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            Me.Location = New Point(0, 0)
            Me.Size = SystemInformation.PrimaryMonitorSize
            Me.TopMost = True
        Else
            FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            Me.WindowState = FormWindowState.Maximized
            Me.Size = New System.Drawing.Size(800, 700)
            Me.TopMost = False
        End If
    End Sub
    'FullScreen Functions
    Public Sub FullScreenModeYES()
        ' FullScreenModeCheck records the mode. The cleared Text leaves no caption over the
        ' full-screen background.
        FullScreenModeCheck = True
        FullScreen(True)
        Me.BackgroundImage = My.Resources.Back_Fullscreen
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Text = ""
    End Sub
    Public Sub FullScreenModeNO()
        ' Leaving full screen drops the full-screen background. The same 28-pixel glass margin as
        ' in Load is then applied again after the border change.
        FullScreenModeCheck = False
        FullScreen(False)
        Me.BackgroundImage = Nothing
        Me.BackColor = Color.Black

        Dim pMargin As New MARGINS
        pMargin.cxLeftWidth = 0
        pMargin.cxRightWidth = 0
        pMargin.cyTopHeight = 28
        pMargin.cyBottomHeight = 0 'for theme TEST.
        Dim hwnd As IntPtr = Me.Handle
        Dim result As Integer = DwmExtendFrameIntoClientArea(hwnd, pMargin)
    End Sub
    'NewTabCommands
    Public Sub NewTabClick() Handles Button2.Click, ButtonItem2.Click
        ' Every new tab shifts Button2 190 pixels right, and PictureBox12 is moved right and
        ' narrowed by the same amount. TabItemClose reverses exactly this, so opens and closes
        ' must stay paired: for example, Button2 at X 300 reaches 680 after two opens and returns
        ' to 490 after one close.
        Button2.Location = New Point(Button2.Location.X + 190, Button2.Location.Y)
        PictureBox12.Size = New Size(PictureBox12.Size.Width - 190, PictureBox12.Size.Height)
        PictureBox12.Location = New Point(PictureBox12.Location.X + 190, PictureBox12.Location.Y)

        Dim mainx As New NewTab
        ' The tab gets a placeholder title, and the loop selects tab after tab until one with that
        ' text is selected, so the NewTab goes into it. If an older tab still shows the same text,
        ' the loop stops at whichever of them it reaches first.
        SuperTabControl1.CreateTab("New Tab #7831g581n4m")
        mainx.Name = "Browser"
        mainx.Dock = DockStyle.Fill
        mainx.AllowDrop = True
        ' A start page that is not a valid absolute address throws UriFormatException here;
        ' nothing catches it.
        mainx.WebControlMAINLB.Source = New Uri(StartUpURL.Text)

        While SuperTabControl1.SelectedTab.Text <> "New Tab #7831g581n4m"
            SuperTabControl1.SelectNextTab()
        End While

        ' Other methods read Controls(0) of a tab's panel as its NewTab, so the NewTab must be the
        ' first control added.
        SuperTabControl1.SelectedTab.AttachedControl.Controls.Add(mainx)
    End Sub
    'STC1 Control
    Public Sub FirstTabClick() Handles Me.Shown
        ' This runs when the window is first shown. The first tab opens the start page, or
        ' NewWindowURL when NewWindowCreated is set. The NewTab is added to whatever tab is
        ' selected after CreateTab, without the search loop.
        Dim scndx As NewTab
        If NewWindowCreated = False Then
            Button2.Location = New Point(Button2.Location.X + 190, Button2.Location.Y)
            PictureBox12.Size = New Size(PictureBox12.Size.Width - 190, PictureBox12.Size.Height)
            PictureBox12.Location = New Point(PictureBox12.Location.X + 190, PictureBox12.Location.Y)
            Dim mainx As New NewTab
            SuperTabControl1.CreateTab("New Tab")
            mainx.Name = "Browser"
            mainx.Dock = DockStyle.Fill
            mainx.AllowDrop = True
            mainx.WebControlMAINLB.Source = New Uri(StartUpURL.Text)
            SuperTabControl1.SelectedTab.AttachedControl.Controls.Add(mainx)
        Else
            Button2.Location = New Point(Button2.Location.X + 190, Button2.Location.Y)
            PictureBox12.Size = New Size(PictureBox12.Size.Width - 190, PictureBox12.Size.Height)
            PictureBox12.Location = New Point(PictureBox12.Location.X + 190, PictureBox12.Location.Y)
            scndx = New NewTab
            SuperTabControl1.CreateTab("New Tab")
            scndx.Name = "Browser"
            scndx.Dock = DockStyle.Fill
            scndx.AllowDrop = True
            scndx.WebControlMAINLB.Source = New Uri(NewWindowURL)
            SuperTabControl1.SelectedTab.AttachedControl.Controls.Add(scndx)
        End If
    End Sub
    ''' <summary>
    ''' Opens NewLinkTab, which callers set first (history, bookmarks, feedback), in a new tab. An
    ''' address Uri rejects, including Nothing, shows the preview page from resources instead.
    ''' </summary>
    Public Sub NewLinkTabClick()
        Button2.Location = New Point(Button2.Location.X + 190, Button2.Location.Y)
        PictureBox12.Size = New Size(PictureBox12.Size.Width - 190, PictureBox12.Size.Height)
        PictureBox12.Location = New Point(PictureBox12.Location.X + 190, PictureBox12.Location.Y)
        Dim mainx As New NewTab
        SuperTabControl1.CreateTab("New Tab #7831g581n4m")
        mainx.Name = "Browser"
        mainx.Dock = DockStyle.Fill
        While SuperTabControl1.SelectedTab.Text <> "New Tab #7831g581n4m"
            SuperTabControl1.SelectNextTab()
        End While
        Try
            mainx.WebControlMAINLB.Source = New Uri(NewLinkTab)
        Catch ex As Exception
            mainx.WebControlMAINLB.LoadHTML(My.Resources.preview)
        End Try
        SuperTabControl1.SelectedTab.AttachedControl.Controls.Add(mainx)
    End Sub
    'DELdrag
    Public Sub NewDraggedLinkClick()
        ' Works like NewLinkTabClick, but reads NewDraggedLink, which the DragDrop handler sets.
        Button2.Location = New Point(Button2.Location.X + 190, Button2.Location.Y)
        PictureBox12.Size = New Size(PictureBox12.Size.Width - 190, PictureBox12.Size.Height)
        PictureBox12.Location = New Point(PictureBox12.Location.X + 190, PictureBox12.Location.Y)
        Dim mainx As New NewTab
        SuperTabControl1.CreateTab("New Tab #7831g581n4m")
        mainx.Name = "Browser"
        mainx.Dock = DockStyle.Fill
        While SuperTabControl1.SelectedTab.Text <> "New Tab #7831g581n4m"
            SuperTabControl1.SelectNextTab()
        End While
        Try
            mainx.WebControlMAINLB.Source = New Uri(NewDraggedLink)
        Catch ex As Exception
            mainx.WebControlMAINLB.LoadHTML(My.Resources.preview)
        End Try
        SuperTabControl1.SelectedTab.AttachedControl.Controls.Add(mainx)
    End Sub
    'New Tb Dup
    Public Sub NewTabDuplicateClick() Handles ButtonItem3.Click
        ' Like NewTabClick, but the new tab opens the address of the tab selected before it.
        Button2.Location = New Point(Button2.Location.X + 190, Button2.Location.Y)
        PictureBox12.Size = New Size(PictureBox12.Size.Width - 190, PictureBox12.Size.Height)
        PictureBox12.Location = New Point(PictureBox12.Location.X + 190, PictureBox12.Location.Y)
        Dim mainx As New NewTab
        ' The address is read from the current tab before the new tab is selected.
        Dim DuplicateURL As String = CType(SuperTabControl1.SelectedTab.AttachedControl.Controls(0), NewTab).WebControlMAINLB.Source.ToString
        SuperTabControl1.CreateTab("New Tab #7831g581n4m")
        mainx.Name = "Browser"
        mainx.Dock = DockStyle.Fill
        While SuperTabControl1.SelectedTab.Text <> "New Tab #7831g581n4m"
            SuperTabControl1.SelectNextTab()
        End While
        ' The address round-trips through its string form into a new Uri.
        mainx.WebControlMAINLB.Source = New Uri(DuplicateURL)
        SuperTabControl1.SelectedTab.AttachedControl.Controls.Add(mainx)
    End Sub
    'NewWindowCreate
    Public Sub NewWindowClick() Handles ButtonItem4.Click
        ' The new window is a separate Form1, so its own Load runs and reads the same settings
        ' files. NewWindowCreated and NewWindowURL are not set here.
        Dim fo As New Form1
        fo.Text = "MelreRia - New Window"
        fo.Show()
        fo.SuperTabControl1.BackColor = Color.Transparent

    End Sub

    Private Sub SuperTabControl1_DragDrop(sender As Object, e As DragEventArgs) Handles SuperTabControl1.DragDrop
        ' GetData returns Nothing when the drop holds no text. New Uri then throws, and
        ' NewDraggedLinkClick catches it and shows the preview page.
        NewDraggedLink = e.Data.GetData(DataFormats.Text)
        NewDraggedLinkClick()
    End Sub

    Private Sub SuperTabControl1_TabItemClose(sender As Object, e As SuperTabStripTabItemCloseEventArgs) Handles SuperTabControl1.TabItemClose
        ' Undoes the 190-pixel shift made when the tab was opened.
        Me.Button2.Location = New Point(Me.Button2.Location.X - 190, Me.Button2.Location.Y)
        Me.PictureBox12.Size = New Size(Me.PictureBox12.Size.Width + 190, Me.PictureBox12.Size.Height)
        Me.PictureBox12.Location = New Point(Me.PictureBox12.Location.X - 190, Me.PictureBox12.Location.Y)


        ' TABCOUNTER never goes below 1: at 3 a close leaves 2, and at 1 it stays 1.
        If TABCOUNTER = 1 Then
            TABCOUNTER = 1
        Else
            TABCOUNTER -= 1
        End If

    End Sub
    Private Sub SuperTabControl1_TabItemOpen(sender As Object, e As SuperTabStripTabItemOpenEventArgs) Handles SuperTabControl1.TabItemOpen
        ' firststartTABCOUNT and scnd are one-shot flags. Each one skips a single open event, and
        ' only later opens add to TABCOUNTER.
        If firststartTABCOUNT = True Then
            firststartTABCOUNT = False
        Else
            If scnd = True Then
                scnd = False
            Else
                TABCOUNTER += 1
            End If
        End If
    End Sub
    Private Sub SuperTabControl1_TabStripMouseClick(sender As Object, e As MouseEventArgs) Handles SuperTabControl1.TabStripMouseClick
        ' The empty branches are the cases where nothing closes: the settings page or feedback
        ' page is selected, or CheckBoxX3 is off. A failure to close is swallowed.
        If e.Button = Windows.Forms.MouseButtons.Middle Then
            If Me.SettingsTab.IsSelected Then
            ElseIf Me.FeedbackTab.IsSelected Then
            ElseIf CheckBoxX3.Checked = False Then
            Else
                Try
                    Me.SuperTabControl1.SelectedTab.Close()
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub
    Private Sub SuperTabControl1_TabStripMouseDoubleClick(sender As Object, e As MouseEventArgs) Handles SuperTabControl1.TabStripMouseDoubleClick
        ' Double-click follows the same rule as middle-click above.
        If Me.SettingsTab.IsSelected Then
        ElseIf Me.FeedbackTab.IsSelected Then
        ElseIf CheckBoxX3.Checked = False Then
        Else
            Try
                Me.SuperTabControl1.SelectedTab.Close()
            Catch ex As Exception

            End Try
        End If
    End Sub
    '(double) tab cls
    Public Sub WindowCloseTrue() Handles ButtonItem5.Click
        ' Closes the selected tab whatever it is, with no check and no Try.
        Me.SuperTabControl1.SelectedTab.Close()
    End Sub


#Region "Widgets"
    'Themes collection
    Public Sub RefreshThemes()
        ' Empties the collection; Load then lists each picture of the Themes folder again.
        ItemPanel2.Items.Clear()
    End Sub
    Public Sub AddTheme_ToCollection(ByVal ThemeFile As String, ByVal ThemePath As String)
        ' Each installed theme is a button showing its picture; its tooltip keeps the path.
        Dim Theme As New ButtonItem
        Theme.Text = ThemeFile
        Theme.Tooltip = ThemePath
        Theme.ImagePosition = eImagePosition.Top
        ' The 96 by 54 copy is a new Bitmap, and Using disposes the loaded picture, so the button
        ' does not keep the theme file open.
        Using Picture As Image = Image.FromFile(ThemePath)
            Theme.Image = New Bitmap(Picture, New Size(96, 54))
        End Using
        ' Every theme button shares Theme_Click, and the Tooltip is the only place the picture
        ' path is kept.
        AddHandler Theme.Click, AddressOf Theme_Click
        ItemPanel2.Items.Add(Theme)
    End Sub
    Private Sub Theme_Click(sender As Object, e As EventArgs)
        ' Choosing a theme sets what Load restores for an installed theme, so the close saves it
        ' as installed (an empty TextBoxX4).
        Dim Theme As ButtonItem = CType(sender, ButtonItem)
        Me.BStyleG.Checked = False
        Me.BStyleI.Checked = True
        Me.TextBoxX4.Text = ""
        Me.LabelThemeCurrent.Text = Theme.Text
        Me.LabelThemeCurrent.ForeColor = Color.White
        ' PanelPrev and BackImage each load a separate Image from the same theme file.
        Me.PanelPrev.BackgroundImage = Image.FromFile(Theme.Tooltip)
        Me.BackImage = Image.FromFile(Theme.Tooltip)
        Me.LabelCurrentInstallTheme.Text = Theme.Tooltip
        Me.ThemePictureBox.BackgroundImage = Me.BackImage
        Me.IsBackImage = True
    End Sub
    ''' <summary>
    ''' Sets the same state that Load's last style branch restores: BStyleI checked and the path in
    ''' TextBoxX4. A file that is not a picture makes Image.FromFile throw, and nothing catches it.
    ''' </summary>
    Private Sub ButtonX8_Click(sender As Object, e As EventArgs) Handles ButtonX8.Click
        If OpenFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.BStyleI.Checked = True
            Me.BStyleG.Checked = False
            Me.TextBoxX4.Text = OpenFileDialog2.FileName
            BackImage = Image.FromFile(TextBoxX4.Text)
            Me.ThemePictureBox.BackgroundImage = Me.BackImage
            Me.PanelPrev.BackgroundImage = Me.BackImage
            Me.IsBackImage = True
        End If
    End Sub

    'Add-ons page: a theme downloaded there goes into the Themes folder and the collection
    Private Sub WebbrowserAddOnDownload_Begin(sender As Object, e As DownloadEventArgs)
        ' WebCore raises Download for every web control; only the add-ons control's are themes.
        If sender Is WebBrowser1 Then
            ' Handled takes the download away from WebCore, and DownloaderClient saves it into the
            ' Themes folder under the suggested name. ThemeName and FinalThemeIMAGE are shared
            ' with the completion handler, so a second theme download started before the first
            ' finishes replaces them.
            e.Handled = True
            URIurl = e.Url
            ThemeURL = e.Url.ToString
            ThemeName = e.SuggestedFileName
            FinalThemeIMAGE = "C:\MelreRia\Themes\" + ThemeName
            ProgressBarX1.Value = 0
            DownloaderClient.DownloadFileAsync(URIurl, FinalThemeIMAGE)
        End If
    End Sub
    Private Sub DownloaderClient_DownloadFileCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs)
        If e.Error Is Nothing Then
            ' The bar is set to 100 on success; a failure resets it to 0 below.
            ProgressBarX1.Value = 100
            ' Only pictures in .png are themes, as Load lists them; the folder gives the full path.
            If ThemeName.EndsWith(".png") Then
                ' GetFiles uses the file name as a pattern, and (0) takes the first match, which
                ' gives the full path of the file just saved.
                AddTheme_ToCollection(ThemeName, New DirectoryInfo("C:\MelreRia\Themes").GetFiles(ThemeName)(0).FullName)
            End If
        Else
            ProgressBarX1.Value = 0
            ' The partial file is removed so the next Load does not list it as a theme.
            My.Computer.FileSystem.DeleteFile(FinalThemeIMAGE)
        End If
    End Sub
    Private Sub DownloadProgressChanged(sender As Object, e As System.Net.DownloadProgressChangedEventArgs)
        ' The client's percentage goes straight into the bar, between the 0 set by Begin and the
        ' 100 set on completion.
        ProgressBarX1.Value = e.ProgressPercentage
    End Sub
    Private Sub ButtonX13_Click(sender As Object, e As EventArgs) Handles ButtonX13.Click
        ' These four buttons drive only WebBrowser1, the add-ons page browser.
        WebBrowser1.GoBack()
    End Sub
    Private Sub ButtonX12_Click(sender As Object, e As EventArgs) Handles ButtonX12.Click
        WebBrowser1.GoForward()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        WebBrowser1.Reload(False)
    End Sub
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' Loads the fixed add-ons site in WebBrowser1.
        WebBrowser1.Source = New Uri("http://www.vendor.example")
    End Sub

    'History
    Public Sub HistoryClick()
        ' Each page title of the selected tab adds an entry; in private mode nothing is recorded.
        If PrivateModeEnabled = False Then
            Try
                Dim Browser As NewTab = CType(SuperTabControl1.SelectedTab.AttachedControl.Controls(0), NewTab)
                HistoryItem = New MetroTileItem
                HistoryItem.Text = Browser.WebControlMAINLB.Source.ToString
                ' ListBox2 shows the TitleText: the time of day, " - ", the page title.
                HistoryItem.TitleText = TimeOfDay.TimeOfDay.ToString + " - " + Browser.WebControlMAINLB.Title.ToString
                ListBox2.Items.Add(HistoryItem)
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub ListBox2_DoubleClick(sender As Object, e As EventArgs) Handles ListBox2.DoubleClick
        If ListBox2.SelectedIndex > -1 Then
            ' Reopens the entry's stored address in a new tab.
            NewLinkTab = CType(ListBox2.SelectedItem, MetroTileItem).Text
            NewLinkTabClick()
        End If
    End Sub

    'Bookmarks
    Private Sub BookmarkImageStatus_Click(sender As Object, e As EventArgs) Handles BookmarkImageStatus.Click
        ' The add panel opens with the address of the selected tab's page.
        Try
            ' Any failure, such as the selected tab holding no NewTab first, leaves the address
            ' box empty.
            TextBoxX1.Text = CType(SuperTabControl1.SelectedTab.AttachedControl.Controls(0), NewTab).WebControlMAINLB.Source.ToString
        Catch ex As Exception
            TextBoxX1.Text = ""
        End Try
        AddBookmarkPanel.Show()
        AddBookmarkPanel.BringToFront()
    End Sub
    Private Sub ButtonX5_Click(sender As Object, e As EventArgs) Handles ButtonX5.Click
        ' Both lists are kept in step. Nothing checks for duplicates, so a second add keeps two
        ' entries, and Button10 removes only the first of each.
        ListBox3.Items.Add(TextBoxX1.Text)
        ListBoxItem.Items.Add(TextBoxX1.Text)
        AddBookmarkPanel.Hide()
        ' The flag and star are set to the bookmarked state that Timer1_Tick would compute.
        CanBookmark = False
        BookmarkImageStatus.Image = My.Resources.Bookmarks_TOP_checked
    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        AddBookmarkPanel.Hide()
    End Sub
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ' Removes the bookmark of the address in the panel.
        ListBox3.Items.Remove(TextBoxX1.Text)
        ListBoxItem.Items.Remove(TextBoxX1.Text)
        AddBookmarkPanel.Hide()
        ' Sets the not-bookmarked state directly; Timer1_Tick corrects it if the page is still
        ' listed.
        CanBookmark = True
        BookmarkImageStatus.Image = My.Resources.Bookmarks_TOP_none
    End Sub
    Private Sub ListBox3_DoubleClick(sender As Object, e As EventArgs) Handles ListBox3.DoubleClick, ButtonItem8.Click
        ' Both the double-click and ButtonItem8 open the selected bookmark in a new tab.
        If ListBox3.SelectedIndex > -1 Then
            NewLinkTab = ListBox3.SelectedItem.ToString
            NewLinkTabClick()
        End If
    End Sub
    Private Sub ButtonItem7_Click(sender As Object, e As EventArgs) Handles ButtonItem7.Click
        ' The bookmarks list is on the settings page, which comes before the browser tabs: the
        ' bookmark opens in the last browser tab, which is then shown.
        If ListBox3.SelectedIndex > -1 Then
            Dim LastTab As SuperTabItem = SuperTabControl1.Tabs(SuperTabControl1.Tabs.Count - 1)
            Try
                CType(LastTab.AttachedControl.Controls(0), NewTab).WebControlMAINLB.Source = New Uri(ListBox3.SelectedItem.ToString)
            Catch ex As Exception
                ' An address Uri rejects shows the preview page in that tab instead.
                CType(LastTab.AttachedControl.Controls(0), NewTab).WebControlMAINLB.LoadHTML(My.Resources.preview)
            End Try
            SuperTabControl1.SelectedTab = LastTab
        End If
    End Sub
    Private Sub ButtonItem9_Click(sender As Object, e As EventArgs) Handles ButtonItem9.Click
        ' ListBoxItem is updated first, while ListBox3.SelectedItem still names the bookmark being
        ' removed.
        ListBoxItem.Items.Remove(ListBox3.SelectedItem)
        ListBox3.Items.Remove(ListBox3.SelectedItem)
    End Sub
    Private Sub ListBoxItem_DoubleClick(sender As Object, e As EventArgs) Handles ListBoxItem.DoubleClick
        ' The list is in each tab's address drop-down: the bookmark opens in the selected tab.
        If ListBoxItem.SelectedIndex > -1 Then
            Dim Browser As NewTab = CType(SuperTabControl1.SelectedTab.AttachedControl.Controls(0), NewTab)
            Try
                Browser.WebControlMAINLB.Source = New Uri(ListBoxItem.SelectedItem.ToString)
            Catch ex As Exception
                Browser.WebControlMAINLB.LoadHTML(My.Resources.preview)
            End Try
        End If
    End Sub
    Private Sub BookmarksWebBrowser_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles BookmarksWebBrowser.DocumentCompleted
        ' Fills the info labels from BookmarksWebBrowser's loaded page; the icon is always the
        ' fixed page picture.
        INFOdocname.Text = BookmarksWebBrowser.DocumentTitle
        INFOurl.Text = BookmarksWebBrowser.Url.ToString
        INFOfavicon.Image = My.Resources.Page
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' CanBookmark is True while the selected tab's page is not among the bookmarks; the star
        ' follows it when it changes.
        Try
            ' Contains compares whole strings, so an address that differs only by a trailing slash
            ' counts as not bookmarked. The star image is replaced only when the state changes,
            ' not on every tick.
            Dim Bookmarked As Boolean = ListBox3.Items.Contains(CType(SuperTabControl1.SelectedTab.AttachedControl.Controls(0), NewTab).WebControlMAINLB.Source.ToString)
            If CanBookmark = Bookmarked Then
                CanBookmark = Not Bookmarked
                If CanBookmark = True Then
                    BookmarkImageStatus.Image = My.Resources.Bookmarks_TOP_none
                Else
                    BookmarkImageStatus.Image = My.Resources.Bookmarks_TOP_checked
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    'Settings page: the sidebar
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The sidebar buttons switch the pages of TabControl1.
        TabControl1.SelectedTab = HistoryTabItem
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        TabControl1.SelectedTab = AppearanceTabItem
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        TabControl1.SelectedTab = SettingsTabItem
    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        TabControl1.SelectedTab = BookmarksTabItem
    End Sub
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        ' Button12 alone is highlighted, and no other sidebar button resets that colour.
        Button12.BackColor = Color.WhiteSmoke
        TabControl1.SelectedTab = AddonsTabItem
    End Sub
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ' Closes the settings page.
        HidePage(SettingsTab)
    End Sub
    Private Sub HidePage(ByVal Page As SuperTabItem)
        ' Hides the settings or feedback page, the inverse of opening it: the strip moves back 190
        ' and the last browser tab is shown.
        If Page.Visible = True Then
            Button2.Location = New Point(Button2.Location.X - 190, Button2.Location.Y)
            PictureBox12.Size = New Size(PictureBox12.Size.Width + 190, PictureBox12.Size.Height)
            PictureBox12.Location = New Point(PictureBox12.Location.X - 190, PictureBox12.Location.Y)
            Page.Visible = False
            ' The last tab is shown, which is the last browser tab because the pages come before
            ' the browser tabs.
            SuperTabControl1.SelectedTab = SuperTabControl1.Tabs(SuperTabControl1.Tabs.Count - 1)
        End If
    End Sub

    'Settings page: start page, block list, warning, tab font, browsing data
    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click
        ' Selects the start page text so typing replaces it.
        StartUpURL.Focus()
        StartUpURL.SelectAll()
    End Sub
    ' The current page is the one of the last browser tab (the settings page is selected); "Use
    ' current page" and the block list's Get Current read it.
    Public Function CurrentPageAddress() As String
        ' Errors, such as a last tab without a NewTab or with no Source, pass to the caller
        ' uncaught.
        Dim LastTab As SuperTabItem = SuperTabControl1.Tabs(SuperTabControl1.Tabs.Count - 1)
        Return CType(LastTab.AttachedControl.Controls(0), NewTab).WebControlMAINLB.Source.ToString
    End Function
    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        StartUpURL.Text = CurrentPageAddress()
    End Sub
    Private Sub ButtonX3_Click(sender As Object, e As EventArgs) Handles ButtonX3.Click
        ' Restores the fixed default start page.
        StartUpURL.Text = "http://startpage.example/lbnewtab.html"
    End Sub
    Private Sub ButtonX4_Click(sender As Object, e As EventArgs) Handles ButtonX4.Click
        ' Modal, as the old window opens it: closing hides the list instead of disposing it.
        If BlockUrls.PasswordCheck.Checked = True Then BlockUrls.PasswordScreen.Show()
        ' The password screen is shown again only when PasswordCheck is on. ShowDialog blocks
        ' until the list closes.
        BlockUrls.ShowDialog()
    End Sub
    Private Sub ButtonX18_Click(sender As Object, e As EventArgs) Handles ButtonX18.Click
        ' These two buttons always leave exactly one of themselves enabled, matching how Load
        ' restores the choice.
        CanMultiTbCls = False
        ButtonX19.Enabled = True
        ButtonX18.Enabled = False
    End Sub
    Private Sub ButtonX19_Click(sender As Object, e As EventArgs) Handles ButtonX19.Click
        CanMultiTbCls = True
        ButtonX19.Enabled = False
        ButtonX18.Enabled = True
    End Sub
    Private Sub ButtonX20_Click(sender As Object, e As EventArgs) Handles ButtonX20.Click
        ' Shows the question that closing several tabs asks, as FormClosing words it.
        LBMessageBox.MsgTitle.Text = "Warning"
        ' This is a preview only, and the dialog's result is not used.
        LBMessageBox.MsgText.Text = "You are about to close MelreRia with multiple tabs open. Are you sure you want to continue exiting MelreRia?"
        LBMessageBox.ShowDialog()
    End Sub
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        TabFontC.Checked = True
        ' TabFontC is checked before the Font is built. This step has no Try, unlike Load, so a
        ' size of 0 throws here with TabFontC already checked.
        SuperTabControl1.SelectedTabFont = New Font(ComboBoxEx1.Text, IntegerInput1.Value)
    End Sub
    Private Sub ButtonX7_Click(sender As Object, e As EventArgs) Handles ButtonX7.Click
        ' Checks all six data kinds that ButtonX6 can clear.
        CheckBoxX5.Checked = True
        CheckBoxX6.Checked = True
        CheckBoxX7.Checked = True
        CheckBoxX8.Checked = True
        CheckBoxX9.Checked = True
        CheckBoxX11.Checked = True
    End Sub
    Private Sub ButtonX6_Click(sender As Object, e As EventArgs) Handles ButtonX6.Click
        ' The dialog lists the chosen data. Clear empties the lists and sets the flags for cache,
        ' cookies and themes (FormClosed resets the themes).
        ClearDataDialog.HistoryChecked.Visible = CheckBoxX5.Checked
        ClearDataDialog.BookmarksChecked.Visible = CheckBoxX6.Checked
        ClearDataDialog.CacheChecked.Visible = CheckBoxX7.Checked
        ClearDataDialog.CookiesChecked.Visible = CheckBoxX8.Checked
        ClearDataDialog.BlockListChecked.Visible = CheckBoxX9.Checked
        ClearDataDialog.ThemesChecked.Visible = CheckBoxX11.Checked
        ' Only OK applies the choices. History, bookmarks and block list are emptied now; cache,
        ' cookies and themes are only flagged.
        If ClearDataDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            If CheckBoxX5.Checked Then ListBox2.Items.Clear()
            If CheckBoxX6.Checked Then
                ListBox3.Items.Clear()
                ListBoxItem.Items.Clear()
            End If
            If CheckBoxX7.Checked Then ClearCacheCheck = True
            If CheckBoxX8.Checked Then ClearCookiesCheck = True
            If CheckBoxX9.Checked Then BlockUrls.ListBox1.Items.Clear()
            If CheckBoxX11.Checked Then ClearThemesOnExit = True
        End If
    End Sub

    'Feedback page
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Send: the feedback page opens in a new tab with the message in its address.
        NewLinkTab = "http://www.vendor.example/feedback?name=" + Uri.EscapeDataString(TextBoxX2.Text) + "&email=" + Uri.EscapeDataString(TextBoxX3.Text) + "&message=" + Uri.EscapeDataString(MessageFeedBack.Text)
        ' Hiding the feedback page selects the last browser tab before the new tab with the
        ' message is opened. Only the message is cleared; the name and email stay.
        ButtonX1.PerformClick()
        NewLinkTabClick()
        MessageFeedBack.Text = ""
    End Sub
    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        HidePage(FeedbackTab)
    End Sub

    'Quick access: ButtonItem10, ButtonItem11 (tab menu), PictureBox9 and ButtonItem12 (beside the tabs)
    Private Sub ButtonItem10_Click(sender As Object, e As EventArgs) Handles ButtonItem10.Click, PictureBox9.Click
        ' Each entry passes its own three flags. The app collection wins over settings, and
        ' settings wins over bookmarks.
        QuickAccess(QAB_1_IsSettings, QAB_1_IsBookmark, QAB_1_IsAppColl)
    End Sub
    Private Sub ButtonItem11_Click(sender As Object, e As EventArgs) Handles ButtonItem11.Click
        QuickAccess(QAB_2_IsSettings, QAB_2_IsBookmark, QAB_2_IsAppColl)
    End Sub
    Private Sub ButtonItem12_Click(sender As Object, e As EventArgs) Handles ButtonItem12.Click
        QuickAccess(QAB_3_IsSettings, QAB_3_IsBookmark, QAB_3_IsAppColl)
    End Sub
    Friend Sub QuickAccess(ByVal IsSettings As Boolean, ByVal IsBookmark As Boolean, ByVal IsAppColl As Boolean)
        If IsAppColl = True Then
            AppCol.Show()
        ElseIf IsSettings = True Or IsBookmark = True Then
            If SettingsTab.Visible = False Then
                ' The settings page takes a 190-pixel slot like a tab, but only when it is hidden,
                ' so repeated clicks do not shift again. HidePage gives the slot back.
                Button2.Location = New Point(Button2.Location.X + 190, Button2.Location.Y)
                PictureBox12.Size = New Size(PictureBox12.Size.Width - 190, PictureBox12.Size.Height)
                PictureBox12.Location = New Point(PictureBox12.Location.X + 190, PictureBox12.Location.Y)
                SettingsTab.Visible = True
            End If
            ' The animation on PictureBox1 plays before the page is switched.
            Animator1.Show(PictureBox1)
            If IsSettings = True Then
                TabControl1.SelectedTab = SettingsTabItem
            Else
                TabControl1.SelectedTab = BookmarksTabItem
            End If
            SuperTabControl1.SelectedTab = SettingsTab
        End If
    End Sub

    'Window drag by the empty strip beside the tabs (as BlockUrls does)
    Private Sub PictureBox12_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox12.MouseDown
        ' The grab point is in PictureBox12 coordinates.
        GrabX = e.X()
        GrabY = e.Y()
        Dragging = 1
    End Sub
    Private Sub PictureBox12_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox12.MouseMove
        If Dragging = 1 Then
            ' The form moves by the pointer's offset from the grab point. For example, grabbing at
            ' (10,5) and moving to (25,5) shifts the form 15 pixels right, and the picture moves
            ' with the form.
            Me.Location = New Point(Me.Location.X + (e.X - GrabX), Me.Location.Y + (e.Y - GrabY))
        End If
    End Sub
    Private Sub PictureBox12_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox12.MouseUp
        ' A release applies one final shift and ends the drag.
        Me.Location = New Point(Me.Location.X + (e.X - GrabX), Me.Location.Y + (e.Y - GrabY))
        Dragging = 0
    End Sub
#End Region

End Class
