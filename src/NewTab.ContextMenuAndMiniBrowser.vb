' Event handlers for a browser tab control. They cover reading selected text aloud, hiding side
' panels, loading the site icon, the page context menu, live HTML editing, saving images, and a
' second web control's navigation buttons. Many handlers work directly on Form1's default
' instance, moving its controls and changing its selected tabs, so they depend on that form's
' layout. Three handlers open the settings tab in the same way. They shift Form1's layout only
' while SettingsTab is hidden, then select a settings page.
Imports System.IO
Imports Awesomium.Core
Partial Public Class NewTab
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Second browser control used by the reload, back, forward and new-tab buttons at the end of
    ''' this file. Those handlers throw NullReferenceException if it has not been assigned.
    ''' </summary>
    Private WithEvents WebControl1 As Awesomium.Windows.Forms.WebControl

    Private Sub SpeakSelectText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeakSelectText.Click
        ' CreateObject binds late to the COM speech voice, so Speak is resolved at run time. With
        ' no flags it blocks the UI thread until speaking ends.
        Dim voice = CreateObject("SAPI.spvoice")
        voice.speak(WebControlMAINLB.Selection.Text.ToString())
    End Sub

    Private Sub PanelEx5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelEx5.Click
        ActiveDownloadsPanel.Hide()
    End Sub

    Private Sub PanelEx6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelEx6.Click
        BlockedURLpanel.Hide()
        ' Trusted internal pages show the built-in logos and skip the network fetch.
        If TrustedBrowserPage.Visible = True Then
            PictureBox1.Image = My.Resources.MelreRia_redesigned_logo_blue_small_trusted_page
            INFOfavicon.Image = My.Resources.MelreRia_redesigned_logo_blue_large_trusted_page
        Else

            Try
                Dim TARGET As Uri
                TARGET = WebControlMAINLB.Source
                Dim favURL As String
                favURL = "http://" + TARGET.Host + "/favicon.ico"

                Dim imageRequest As System.Net.WebRequest
                Dim imageResponse As System.Net.HttpWebResponse

                imageRequest = System.Net.WebRequest.Create(favURL)
                ' GetResponse is synchronous on the UI thread. Any failure, such as no source, an
                ' HTTP error or data that is not an image, goes to the Catch, which shows the
                ' generic page icon.
                imageResponse = imageRequest.GetResponse

                Using imageResponse
                    Dim responseStream As System.IO.Stream
                    responseStream = imageResponse.GetResponseStream
                    Dim bmp As System.Drawing.Image = System.Drawing.Bitmap.FromStream(responseStream)
                    PictureBox1.Image = bmp
                End Using
                ' The tab caption is updated only when the icon fetch succeeds, so a failed fetch
                ' leaves the old title.
                Form1.SuperTabControl1.SelectedTab.Text = WebControlMAINLB.Title

            Catch ex As Exception
                PictureBox1.Image = My.Resources.Page
            End Try

        End If
    End Sub

    Private Sub ButtonItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem15.Click
        If Form1.SettingsTab.Visible = False Then
            ' Button2 moves 190 px right, and PictureBox12 moves 190 px right while shrinking by
            ' 190 px, so its right edge stays fixed. For example, X=100 with width 500 becomes
            ' X=290 with width 310, and the edge stays at 600.
            Form1.Button2.Location = New Point(Form1.Button2.Location.X + 190, Form1.Button2.Location.Y)
            Form1.PictureBox12.Size = New Size(Form1.PictureBox12.Size.Width - 190, Form1.PictureBox12.Size.Height)
            Form1.PictureBox12.Location = New Point(Form1.PictureBox12.Location.X + 190, Form1.PictureBox12.Location.Y)
            Form1.SettingsTab.Visible = True

            Form1.Animator1.Show(Form1.PictureBox1)
            Form1.TabControl1.SelectedTab = Form1.BookmarksTabItem
            Form1.SuperTabControl1.SelectedTab = Form1.SettingsTab
        Else


            ' The settings tab is already shown, so the layout is not shifted again; shifting
            ' twice would move the controls 380 px.
            Form1.Animator1.Show(Form1.PictureBox1)
            Form1.TabControl1.SelectedTab = Form1.BookmarksTabItem
            Form1.SuperTabControl1.SelectedTab = Form1.SettingsTab

        End If
    End Sub

   
    ''' <summary>
    ''' The CType cast requires this control to sit directly in a SuperTabControlPanel; any other
    ''' parent throws InvalidCastException.
    ''' </summary>
    Private Sub WebControlMAINLB_WindowClose(ByVal sender As Object, ByVal e As Awesomium.Core.WindowCloseEventArgs) Handles WebControlMAINLB.WindowClose
        ' This closes the tab that holds this page, whichever tab is selected.
        CType(Me.Parent, DevComponents.DotNetBar.SuperTabControlPanel).TabItem.Close()
    End Sub

    ''' <summary>
    ''' The zoom level is polled on each timer tick instead of being pushed by an event, so the
    ''' label can lag by up to one interval.
    ''' </summary>
    Private Sub ZoomTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomTimer.Tick
        LabelZoom.Text = WebControlMAINLB.Zoom.ToString
    End Sub

    Private Sub ButtonItem20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem20.Click
        ActiveDownloadsPanel.Hide()
    End Sub

    Private Sub ButtonItem34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem34.Click
        Downloader.Show()
    End Sub

    Private Sub ButtonItem35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem35.Click
        Downloads_Manager.Show()
    End Sub

    
    Private Sub PanelEx7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelEx7.Click
        Animator1.Hide(TrustedBrowserPage)
    End Sub

    Private Sub QCpanel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles QCpanel.Click
        ' The toolbar image is swapped to match the panel's new state, using qcexpand's visibility
        ' before the toggle.
        If qcexpand.Visible = False Then
            Animator2.Show(qcexpand)
            QCpanel.BackgroundImage = My.Resources.qc_NW_open1
        Else
            Animator2.Hide(qcexpand)
            QCpanel.BackgroundImage = My.Resources.qc_NW_close1
        End If
        ' Focus goes back to the page so keyboard input reaches the web view, not the panel.
        WebControlMAINLB.Focus()
    End Sub

    Private Sub FastColoredTextBox1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles FastColoredTextBox1.KeyPress
        ' CanEditHTML is turned on by the page-source menu item. Each keypress stops loading and
        ' reloads the whole document from the editor text, and errors are swallowed so typing is
        ' never interrupted.
        If Me.CanEditHTML = True Then
            Try
                WebControlMAINLB.Stop()
                WebControlMAINLB.LoadHTML(FastColoredTextBox1.Text)

            Catch ex As Exception
            End Try
        Else
        End If

    End Sub


    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        FastColoredTextBox1.ShowFindDialog()
    End Sub

    Private Sub WebControlContextMenu1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles WebControlContextMenu1.ItemClicked

        ' The first case matches the item's Name, while the other two match the displayed Text, so
        ' changing those captions disables those branches.
        If e.ClickedItem.Name = "ToolPageSource" Then
            ' The editor browser loads the current page URL, the developer panel is revealed, and
            ' live HTML editing is enabled before the source tab is selected.
            WebbrowserEDITOR.Navigate(WebControlMAINLB.Source)
            ExpandableSplitter1.Visible = True
            Animator1.Show(DeveloperTools)
            Me.CanEditHTML = True
            SuperTabControl1.SelectedTab = SuperTabItem1
        ElseIf e.ClickedItem.Text = "Open link in new tab" Then
            ' The link address comes from TargURL, which must hold the clicked link target before
            ' this menu item is used.
            Form1.NewLinkTab = TargURL
            Form1.NewLinkTabClick()
        ElseIf e.ClickedItem.Text = "Open link in new window" Then
            ' A new Form1 instance is created instead of using the default one, and its start URL
            ' and flag are set before Show.
            Dim frm As Form1 = New Form1
            frm.NewWindowURL = TargURL
            frm.NewWindowCreated = True
            frm.Show()
        End If

    End Sub

    ''' <summary>
    ''' This has no Handles clause, so it runs only if wired with AddHandler. Unlike ButtonItem41 it
    ''' also recolors Button12.
    ''' </summary>
    Private Sub ShowADDONSstore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'addons store button
        If Form1.SettingsTab.Visible = False Then
            Form1.Button2.Location = New Point(Form1.Button2.Location.X + 190, Form1.Button2.Location.Y)
            Form1.PictureBox12.Size = New Size(Form1.PictureBox12.Size.Width - 190, Form1.PictureBox12.Size.Height)
            Form1.PictureBox12.Location = New Point(Form1.PictureBox12.Location.X + 190, Form1.PictureBox12.Location.Y)
            Form1.Button12.BackColor = Color.WhiteSmoke
            Form1.SettingsTab.Visible = True
            Form1.Animator1.Show(Form1.PictureBox1)
            Form1.TabControl1.SelectedTab = Form1.AddonsTabItem
            Form1.SuperTabControl1.SelectedTab = Form1.SettingsTab

        Else
            Form1.Animator1.Show(Form1.PictureBox1)
            Form1.TabControl1.SelectedTab = Form1.AddonsTabItem
            Form1.SuperTabControl1.SelectedTab = Form1.SettingsTab
        End If
    End Sub

    Private Sub ToolStripSaveImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripSaveImage.Click

        ' The suggested name is the text after the last slash, so ".../img/cat.png" gives
        ' "cat.png" and the filter "Current file type|*.png|All files|*.*". A URL ending in "/"
        ' gives an empty name and extension.
        SaveFileDialog2.FileName = ImageSaveURL.Substring(ImageSaveURL.LastIndexOf("/") + 1)
        SaveFileDialog2.Filter = "Current file type|*" & Path.GetExtension(SaveFileDialog2.FileName) & _
                                 "|All files|*.*"
        If SaveFileDialog2.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' DownloadFile is synchronous, so the UI waits until the file is written.
            DownloaderClientMain.DownloadFile(ImageSaveURL, SaveFileDialog2.FileName)
            DownloaderClientMain.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' This has no Handles clause. Each toolbar item's ToolTipText is passed as the target to
    ''' Process.Start.
    ''' </summary>
    Private Sub CustomizableToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
        System.Diagnostics.Process.Start(e.ClickedItem.ToolTipText)
    End Sub

    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
        Downloads_Manager.Show()
    End Sub

  
    ''' <summary>
    ''' This has no Handles clause and must be attached to a download-begin event to show the panel.
    ''' </summary>
    Private Sub OnDownloadBegin(ByVal sender As Object, ByVal e As Awesomium.Core.DownloadBeginEventArgs)
        ActiveDownloadsPanel.Show()
    End Sub

    Private Sub OpenImageInNewTabToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenImageInNewTabToolStripMenuItem.Click
        Form1.NewLinkTab = ImageSaveURL
        Form1.NewLinkTabClick()
    End Sub

    Private Sub ButtonItem38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem38.Click
        DesignModeFRM.Show()
    End Sub


    Private Sub ButtonX8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX8.Click
        AppCol.Show()
    End Sub

    Private Sub ButtonItem39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem39.Click
        AppCol.Show()
    End Sub

    Private Sub ButtonItem36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem36.Click
        DesignModeFRM.Show()
    End Sub

    Private Sub ButtonItem40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem40.Click
        SuperTabControl1.SelectedTab = SuperTabItem5
        ExpandableSplitter1.Show()
        DeveloperTools.Show()
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ' True asks the web control to reload while bypassing its cache.
        WebControl1.Reload(True)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' The second control's current address opens as a new tab through Form1's shared new-link
        ' field.
        Form1.NewLinkTab = WebControl1.Source.ToString
        Form1.NewLinkTabClick()
    End Sub

    Private Sub ButtonX13_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX13.Click
        WebControl1.GoBack()
    End Sub

    Private Sub ButtonX12_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX12.Click
        WebControl1.GoForward()
    End Sub

    ''' <summary>
    ''' Same flow as the add-ons store handler, minus the Button12 color change. The 190 px shift
    ''' happens only while SettingsTab is hidden.
    ''' </summary>
    Private Sub ButtonItem41_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem41.Click
        If Form1.SettingsTab.Visible = False Then
            Form1.Button2.Location = New Point(Form1.Button2.Location.X + 190, Form1.Button2.Location.Y)
            Form1.PictureBox12.Size = New Size(Form1.PictureBox12.Size.Width - 190, Form1.PictureBox12.Size.Height)
            Form1.PictureBox12.Location = New Point(Form1.PictureBox12.Location.X + 190, Form1.PictureBox12.Location.Y)
            Form1.SettingsTab.Visible = True
            Form1.Animator1.Show(Form1.PictureBox1)
            Form1.TabControl1.SelectedTab = Form1.AddonsTabItem
            Form1.SuperTabControl1.SelectedTab = Form1.SettingsTab
        Else
            Form1.Animator1.Show(Form1.PictureBox1)
            Form1.TabControl1.SelectedTab = Form1.AddonsTabItem
            Form1.SuperTabControl1.SelectedTab = Form1.SettingsTab
        End If
    End Sub
End Class
