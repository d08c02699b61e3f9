Imports Awesomium.Core
Imports System.IO
Imports DevComponents.DotNetBar
Imports Microsoft.WindowsAPICodePack.Taskbar
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Subrutines
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RefreshThemes()
        ' The first line is matched by substring, tested in the order normal, max, min. The
        ' matching checkbox mirrors the restored state.
        Dim b As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\MelreRia3_SettingsSTARTwinstate.lbrst")
        Dim c As String = b.ReadLine.ToString
        If c.Contains("normal") Then
            CheckBoxX2.Checked = True
            Me.WindowState = FormWindowState.Normal
            b.Close()
        ElseIf c.Contains("max") Then
            CheckBoxX1.Checked = True
            Me.WindowState = FormWindowState.Maximized
            b.Close()
        ElseIf c.Contains("min") Then
            CheckBoxX10.Checked = True
            Me.WindowState = FormWindowState.Minimized
            b.Close()
        End If


        'Test for directory
        If My.Computer.FileSystem.DirectoryExists("C:\MelreRia\Themes") Then
            'All exists, do nothing.
        ElseIf My.Computer.FileSystem.DirectoryExists("C:\MelreRia\Themes") = False Then
            My.Computer.FileSystem.CreateDirectory("C:\MelreRia\Themes")
        End If
        AddHandler Btn1.Click, AddressOf Btn1_Click
        AddHandler Btn2.Click, AddressOf Btn1_Click
        AddHandler Btn3.Click, AddressOf Btn1_Click
        AddHandler WebCore.Download, AddressOf WebbrowserAddOnDownload_Begin
        AddHandler DownloaderClient.DownloadFileCompleted, AddressOf DownloaderClient_DownloadFileCompleted
        AddHandler DownloaderClient.DownloadProgressChanged, AddressOf DownloadProgressChanged
        ' Reading Me.Handle here forces the window handle to exist before the thumbnail buttons
        ' are attached. All three buttons share Btn1_Click.
        TaskbarManager.Instance.ThumbnailToolBars.AddButtons(Me.Handle, Btn1, Btn2, Btn3)
        ComboBoxEx1.LoadFonts()

        'AERO DWN
        Dim pMargin As New MARGINS
        pMargin.cxLeftWidth = 0
        pMargin.cxRightWidth = 0
        pMargin.cyTopHeight = 28
        pMargin.cyBottomHeight = 0 'for theme TEST.
        Dim hwnd As IntPtr = Me.Handle
        Dim result As Integer = DwmExtendFrameIntoClientArea(hwnd, pMargin)

        ' The bookmarks file is read twice, once per list. A failure during the second pass leaves
        ' ListBox3 filled and ListBoxItem partly filled.
        Try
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
        ' Unlike the bookmark and block-list reads, these reads are outside any Try. The files
        ' must exist for Load to finish.
        Dim objReader As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\MelreRia3_Settings.lbrst")
        StartUpURL.Text = objReader.ReadLine()
        objReader.Close()
        Dim objReader10 As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\MelreRia3_fnctVC.lbrst")
        Dim m1 As String
        m1 = objReader10.ReadLine()
        ' Only the exact lowercase "yes" enables CanMultiTbCls. Either way, exactly one of
        ' ButtonX18 and ButtonX19 ends up enabled.
        If m1 = "yes" Then
            CanMultiTbCls = True
            ButtonX19.Enabled = False
            ButtonX18.Enabled = True
        Else
            CanMultiTbCls = False
            ButtonX19.Enabled = True
            ButtonX18.Enabled = False
        End If
        Dim objReaderX2 As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\MelreRia3_Settings5p2.lbrst")
        Dim model As String = objReaderX2.ReadLine
        'ADD THEMES (inst) HERE
        Dim ff1 As New DirectoryInfo("C:\MelreRia\Themes")
        Dim files() As FileInfo = ff1.GetFiles("*.*")
        Dim filedl As FileInfo
        For Each filedl In files
            If filedl.Extension = ".png" Then
                Me.AddTheme_ToCollection(filedl.Name.ToString, filedl.FullName.ToString)
            End If
        Next
        ' "Glass" is tested before "Image". A line containing neither leaves the background
        ' settings untouched.
        If model.Contains("Glass") Then
            IsBackImage = False
            BackImage = Nothing
            BStyleI.Checked = False
            BStyleG.Checked = True
            objReaderX2.Close()
        ElseIf model.Contains("Image") Then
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
            ' settings5data has three cases: the glass marker, the installed-theme marker, or
            ' anything else, which is treated as an image file path.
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
                ' Two separate images are loaded from the same path: one for the preview panel and
                ' one for BackImage. ThemePictureBox shares BackImage.
                Me.PanelPrev.BackgroundImage = Image.FromFile(InsImgUrl.ToString)
                Me.BackImage = Image.FromFile(InsImgUrl.ToString)
                Me.LabelCurrentInstallTheme.Text = InsImgUrl.ToString
                Me.ThemePictureBox.BackgroundImage = Me.BackImage
                Me.IsBackImage = True
            Else
                Me.BStyleI.Checked = True
                Me.BStyleG.Checked = False
                Me.TextBoxX4.Text = settings5data
                BackImage = Image.FromFile(TextBoxX4.Text)
                Me.ThemePictureBox.BackgroundImage = Me.BackImage
                Me.IsBackImage = True
            End If
            objReaderX2.Close()
        End If
        Dim objReaderX7 As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\MelreRia3_Settings6p3.lbrst")
        Dim settings6p3data As String = objReaderX7.ReadLine
        ' Only the exact value "Default" skips the font files. Any other value reads the font name
        ' from Settings6p1 and the size from Settings6p2.
        If settings6p3data = "Default" Then
            objReaderX7.Close()
        Else
            'Font
            Dim objReaderX7p1d As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\MelreRia3_Settings6p1.lbrst")
            Dim settings6p1data As String = objReaderX7p1d.ReadLine
            Me.ComboBoxEx1.Text = settings6p1data
            objReaderX7p1d.Close()
            Dim objReaderX7p2d As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\MelreRia3_Settings6p2.lbrst")
            Dim settings6p2data As String = objReaderX7p2d.ReadLine
            Me.IntegerInput1.Text = settings6p2data
            objReaderX7p2d.Close()

            ' If the saved name or size cannot build a font, the exception is swallowed and
            ' SelectedTabFont keeps its current value.
            Try
                Me.SuperTabControl1.SelectedTabFont = New Font(Me.ComboBoxEx1.Text, Me.IntegerInput1.Value)
            Catch ex As Exception
            End Try

            'Finished Font
            objReaderX7.Close()
        End If

        'Remember Tabs #2 Code
        Try
            ' One Try covers three settings. A failure reading Settings2 also skips the Settings3
            ' and Settings4 reads. The checkboxes compare against uppercase "YES" exactly.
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
                Me.CheckBoxX3.Checked = True
            Else
                Me.CheckBoxX3.Checked = False
            End If
            objReaderSTM.Close()

            ' Search Engine Selected
            Dim objReaderSEG As New System.IO.StreamReader(System.Windows.Forms.Application.StartupPath + "\MelreRia3_Settings4.lbrst")
            Me.SearchEngineSelect.SelectedText = objReaderSEG.ReadLine()
            objReaderSEG.Close()
        Catch ex As Exception

        End Try

        Try
            ' The list is cleared first so that a repeated load does not duplicate entries.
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
            objReaderBL3.Close()
            ' LockPanel is shown only when all three block-list files are read without an
            ' exception. Any failure hides it.
            BlockUrls.PasswordScreen.Show()
        Catch ex As Exception
            BlockUrls.PasswordScreen.Hide()
        End Try


        Me.Refresh()

    End Sub
    Private Sub FullScreen(ByVal Enable As Boolean)
        ' WindowState is set to Normal first, because a maximized window ignores Location and
        ' Size. The window then covers only the primary monitor, starting at 0,0.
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
        ' FullScreenModeCheck records the current mode for other code to read. FullScreenModeNO
        ' resets it.
        FullScreenModeCheck = True
        FullScreen(True)
        Me.BackgroundImage = My.Resources.Back_Fullscreen
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Text = ""
    End Sub
    Public Sub FullScreenModeNO()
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
    Public Sub NewTabClick()
        ' Each opened tab moves Button2 and PictureBox12 right by 190 and narrows PictureBox12 by
        ' 190. TabItemClose undoes exactly 190, so the step must match there. For example, three
        ' opens and one close leave Button2 380 right of its start.
        Button2.Location = New Point(Button2.Location.X + 190, Button2.Location.Y)
        PictureBox12.Size = New Size(PictureBox12.Size.Width - 190, PictureBox12.Size.Height)
        PictureBox12.Location = New Point(PictureBox12.Location.X + 190, PictureBox12.Location.Y)

        Dim mainx As New NewTab
        SuperTabControl1.CreateTab("New Tab #7831g581n4m")
        mainx.Name = "Browser"
        mainx.Dock = DockStyle.Fill
        mainx.AllowDrop = True
        mainx.WebControlMAINLB.Source = New Uri(StartUpURL.Text)

        ' The loop stops only when the selected tab's text equals the title just passed to
        ' CreateTab, so both strings must stay identical. The NewTab is added to whichever tab
        ' that loop leaves selected.
        While SuperTabControl1.SelectedTab.Text <> "New Tab #7831g581n4m"
            SuperTabControl1.SelectNextTab()
        End While

        SuperTabControl1.SelectedTab.AttachedControl.Controls.Add(mainx)
    End Sub
    'STC1 Control
    Public Sub FirstTabClick()
        ' This does not search for the new tab. The page goes into whichever tab is selected after
        ' CreateTab. NewWindowURL is used only when NewWindowCreated is set, otherwise StartUpURL.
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
        ' New Uri throws on Nothing or a malformed string. In that case the tab shows the preview
        ' resource instead of a page.
        Try
            mainx.WebControlMAINLB.Source = New Uri(NewLinkTab)
        Catch ex As Exception
            mainx.WebControlMAINLB.LoadHTML(My.Resources.preview)
        End Try
        SuperTabControl1.SelectedTab.AttachedControl.Controls.Add(mainx)
    End Sub
    'DELdrag
    Public Sub NewDraggedLinkClick()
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
        ' Same fallback as NewLinkTabClick: a bad or empty NewDraggedLink loads the preview
        ' resource.
        Try
            mainx.WebControlMAINLB.Source = New Uri(NewDraggedLink)
        Catch ex As Exception
            mainx.WebControlMAINLB.LoadHTML(My.Resources.preview)
        End Try
        SuperTabControl1.SelectedTab.AttachedControl.Controls.Add(mainx)
    End Sub
    'New Tb Dup
    Public Sub NewTabDuplicateClick()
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
        mainx.WebControlMAINLB.Source = New Uri(CType(SuperTabControl1.SelectedTab.AttachedControl.Controls(0), NewTab).WebControlMAINLB.Source.ToString)
        SuperTabControl1.SelectedTab.AttachedControl.Controls.Add(mainx)
    End Sub
    'NewWindowCreate
    Public Sub NewWindowClick()
        ' The new window is a fresh Form1, so it runs its own Form1_Load and rereads every
        ' settings file.
        Dim fo As New Form1
        fo.Text = "MelreRia - New Window"
        fo.Show()
        fo.SuperTabControl1.BackColor = Color.Transparent

    End Sub

    Private Sub SuperTabControl1_DragDrop(sender As Object, e As DragEventArgs) Handles SuperTabControl1.DragDrop
        NewDraggedLink = e.Data.ToString
        NewDraggedLinkClick()
    End Sub

    Private Sub SuperTabControl1_TabItemClose(sender As Object, e As SuperTabStripTabItemCloseEventArgs) Handles SuperTabControl1.TabItemClose
        Me.Button2.Location = New Point(Me.Button2.Location.X - 190, Me.Button2.Location.Y)
        Me.PictureBox12.Size = New Size(Me.PictureBox12.Size.Width + 190, Me.PictureBox12.Size.Height)
        Me.PictureBox12.Location = New Point(Me.PictureBox12.Location.X - 190, Me.PictureBox12.Location.Y)


        ' TABCOUNTER never drops below 1. A close at 1 keeps 1, and a close at 3 gives 2.
        If TABCOUNTER = 1 Then
            TABCOUNTER = 1
        Else
            TABCOUNTER -= 1
        End If

    End Sub
    Private Sub SuperTabControl1_TabItemOpen(sender As Object, e As SuperTabStripTabItemOpenEventArgs) Handles SuperTabControl1.TabItemOpen
        ' The first TabItemOpen after firststartTABCOUNT is set is not counted. When scnd is True,
        ' one open is also skipped and the flag is cleared.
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
        If e.Button = Windows.Forms.MouseButtons.Middle Then
            ' Middle-click closes a tab only when CheckBoxX3 is checked and neither the settings
            ' nor the feedback tab is selected. Close errors are ignored.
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
        ' This uses the same rules as the middle-click close.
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
    Public Sub WindowCloseTrue()
        ' Unlike the click handlers, this closes the selected tab without checking CheckBoxX3 or
        ' the settings and feedback tabs.
        Me.SuperTabControl1.SelectedTab.Close()
    End Sub


#Region "Widgets"

#End Region

End Class
