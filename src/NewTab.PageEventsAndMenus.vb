' Event handlers for a tab page that hosts an Awesomium web view, a developer-tools editor and
' several side panels. Navigation events from WebControlMAINLB update the address box, steer the
' main Form1 to its add-ons, bookmarks or settings pages, and re-enable the toolbar once a
' document is ready. Many handlers pass work to Form1 by first setting a field such as NewLinkTab
' and then calling the matching Click method. DocumentReady starts the two polling timers that
' keep the back/forward buttons and the download counters current. Side panels and the properties
' grid are shown or hidden directly by click handlers.
Imports Awesomium.Core

Partial Public Class NewTab
    Inherits System.Windows.Forms.UserControl

    Private Sub WebControlMAINLB_AddressChanged(sender As Object, e As UrlEventArgs) Handles WebControlMAINLB.AddressChanged
        ' The address box mirrors every URL change, including fragment-only changes, which the
        ' checks below rely on.
        TextBoxDropDown1.Text = WebControlMAINLB.Source.ToString
        WebControlMAINLB.RequestPageInfo()
        ' The new-tab page signals its menu links by changing only the URL fragment, so each of
        ' the three checks compares the full address string exactly; a different query or letter
        ' case matches none of them.
        If WebControlMAINLB.Source.ToString = "http://vendor.example/lbnewtab.html#AddOnsShow" Then
            ' The layout shift runs only when the settings tab goes from hidden to visible, so
            ' repeated fragment navigations while it is open do not shift it again.
            If Form1.SettingsTab.Visible = False Then

                ' Button2 and PictureBox12 move right by 190 while PictureBox12 shrinks by 190,
                ' keeping its right edge fixed: X=100, width 500 becomes X=290, width 310, still
                ' ending at 600.
                Form1.Button2.Location = New System.Drawing.Point(Form1.Button2.Location.X + 190, Form1.Button2.Location.Y)
                Form1.PictureBox12.Size = New System.Drawing.Size(Form1.PictureBox12.Size.Width - 190, Form1.PictureBox12.Size.Height)
                Form1.PictureBox12.Location = New System.Drawing.Point(Form1.PictureBox12.Location.X + 190, Form1.PictureBox12.Location.Y)
                ' Only the add-ons path recolours Button12; the bookmarks and settings paths leave
                ' it as it is.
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
        End If
        ' Same steps as the add-ons case above, but the bookmarks item is selected and Button12 is
        ' untouched.
        If WebControlMAINLB.Source.ToString = "http://vendor.example/lbnewtab.html#BookmarkShow" Then
            If Form1.SettingsTab.Visible = False Then
                Form1.Button2.Location = New System.Drawing.Point(Form1.Button2.Location.X + 190, Form1.Button2.Location.Y)
                Form1.PictureBox12.Size = New System.Drawing.Size(Form1.PictureBox12.Size.Width - 190, Form1.PictureBox12.Size.Height)
                Form1.PictureBox12.Location = New System.Drawing.Point(Form1.PictureBox12.Location.X + 190, Form1.PictureBox12.Location.Y)
                Form1.SettingsTab.Visible = True
                Form1.Animator1.Show(Form1.PictureBox1)
                Form1.TabControl1.SelectedTab = Form1.BookmarksTabItem
                Form1.SuperTabControl1.SelectedTab = Form1.SettingsTab
            Else
                Form1.Animator1.Show(Form1.PictureBox1)
                Form1.TabControl1.SelectedTab = Form1.BookmarksTabItem
                Form1.SuperTabControl1.SelectedTab = Form1.SettingsTab
            End If
        End If
        ' Same steps again, selecting the settings item inside the settings tab.
        If WebControlMAINLB.Source.ToString = "http://vendor.example/lbnewtab.html#SettingsShow" Then
            If Form1.SettingsTab.Visible = False Then
                Form1.Button2.Location = New System.Drawing.Point(Form1.Button2.Location.X + 190, Form1.Button2.Location.Y)
                Form1.PictureBox12.Size = New System.Drawing.Size(Form1.PictureBox12.Size.Width - 190, Form1.PictureBox12.Size.Height)
                Form1.PictureBox12.Location = New System.Drawing.Point(Form1.PictureBox12.Location.X + 190, Form1.PictureBox12.Location.Y)
                Form1.SettingsTab.Visible = True
                Form1.Animator1.Show(Form1.PictureBox1)
                Form1.TabControl1.SelectedTab = Form1.SettingsTabItem
                Form1.SuperTabControl1.SelectedTab = Form1.SettingsTab
            Else
                Form1.Animator1.Show(Form1.PictureBox1)
                Form1.TabControl1.SelectedTab = Form1.SettingsTabItem
                Form1.SuperTabControl1.SelectedTab = Form1.SettingsTab
            End If
        End If

    End Sub
    Private Sub WebControlMAINLB_CertificateError(sender As Object, e As CertificateErrorEventArgs) Handles WebControlMAINLB.CertificateError
        ' The preview resource replaces the failing page in the same view before the error panel
        ' is shown over it.
        WebControlMAINLB.LoadHTML(My.Resources.preview)
        CertificateErrorPanel.Show()
    End Sub
    Private Sub WebControlMAINLB_ConsoleMessage(sender As Object, e As ConsoleMessageEventArgs) Handles WebControlMAINLB.ConsoleMessage
        ' The console line number is bookmarked in the editor so the message can be traced to its
        ' source line; the text itself goes to ListBox1.
        FastColoredTextBox2.BookmarkLine(e.LineNumber)
        ListBox1.Items.Add(e.Message)
    End Sub
    Private Sub WebControlMAINLB_Crashed(sender As Object, e As CrashedEventArgs) Handles WebControlMAINLB.Crashed
        CrashDialog.CrashCauseLabel.Text = e.EventType
        CrashDialog.CrashStatusLabel.Text = e.Status
        ' ShowDialog is modal, so this handler does not return until the crash dialog is closed.
        CrashDialog.ShowDialog()

    End Sub
    Private Sub WebControlMAINLB_DocumentReady(sender As Object, e As UrlEventArgs) Handles WebControlMAINLB.DocumentReady
        StopBool = True
        ' CanBookmark True means the page is not yet bookmarked, so the empty bookmark icon is
        ' shown; otherwise the checked icon is shown.
        If Form1.CanBookmark = True Then
            Form1.BookmarkImageStatus.Image = My.Resources.Bookmarks_TOP_none
        Else
            Form1.BookmarkImageStatus.Image = My.Resources.Bookmarks_TOP_checked
        End If
        ' The timers are only switched on here, never off in this code, so the first finished
        ' document starts polling for the life of the control.
        If Timer1.Enabled = False Then
            Timer1.Enabled = True
        End If
        If Timer2.Enabled = False Then
            Timer2.Enabled = True
        End If


        PictureBox1.Image = My.Resources.ajax_loader
        Form1.SuperTabControl1.SelectedTab.Image = My.Resources.ajax_loader
        DropDownPanel.Hide()
        ' The page-dependent toolbar items are enabled only once a document is ready.
        ButtonItem4.Enabled = True
        ButtonItem22.Enabled = True
        ButtonItem23.Enabled = True
        ButtonItem25.Enabled = True
        ButtonItem26.Enabled = True
        ButtonItem27.Enabled = True
        LabelItem1.Enabled = True
        LoginBadge.Hide()
        FileSelectBadge.Hide()
        WebControlMAINLB.Focus()
        Using g As Graphics = WebControlMAINLB.CreateGraphics
            g.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        End Using
    End Sub
    Private Sub WebControlMAINLB_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles WebControlMAINLB.DragDrop
        e.Effect = DragDropEffects.Link
        ' The dropped text is stored on Form1 before NewDraggedLinkClick is called, the same
        ' hand-off the list double-clicks use.
        Form1.NewDraggedLink = CStr(e.Data.GetData(DataFormats.Text))
        Form1.NewDraggedLinkClick()
    End Sub
    Private Sub WebControlMAINLB_GotFocus(sender As Object, e As EventArgs) Handles WebControlMAINLB.GotFocus
        DropDownPanel.Hide()

        WebControlMAINLB.Focus()
    End Sub

    Private Sub ButtonItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click
        Dim fbd As New FolderBrowserDialog()
        fbd.Description = "Select a folder to save the PDF file(s) to."
        ' Cancelling the folder dialog leaves PrintPath at its previous value.
        If (fbd.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            ' PrintToFile receives a folder rather than a file name, and PrintPath records that
            ' same folder.
            WebControlMAINLB.PrintToFile(fbd.SelectedPath, PrintConfig.Default)
            PrintPath = fbd.SelectedPath
        End If

    End Sub

    Private Sub PropertiesWin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PropertiesWin.Click
        ' The button's back colour is the toggle state: WhiteSmoke means the grid is closed and
        ' Gainsboro means it is open. Any other colour makes the click do nothing.
        If PropertiesWin.BackColor = Color.WhiteSmoke Then
            ExpandableSplitter2.Show()
            ' The grid is pointed at FastColoredTextBox1 on both paths, so it always edits that
            ' editor's properties.
            PropertyGrid1.SelectedObject = FastColoredTextBox1
            PropertyGrid1.Show()
            PropertiesWin.BackColor = Color.Gainsboro
        Else
            If PropertiesWin.BackColor = Color.Gainsboro Then
                ExpandableSplitter2.Hide()
                PropertyGrid1.SelectedObject = FastColoredTextBox1
                PropertyGrid1.Hide()
                PropertiesWin.BackColor = Color.WhiteSmoke
            End If
        End If
    End Sub

    Private Sub Undo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Undo.Click

        FastColoredTextBox1.Undo()
    End Sub

    Private Sub Redo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Redo.Click

        FastColoredTextBox1.Redo()
    End Sub

    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save.Click
        Dim frm As SaveFileDialog = New SaveFileDialog
        'Then add the filters:

        frm.Filter = "HTML files|*.html|All files|*.*"

        frm.Title = "Save HTML ..."

        'Here we are displaying the window after that we will save the file:

        If frm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            ' WriteAllText creates or overwrites the chosen file with the editor text; cancelling
            ' the dialog writes nothing.
            IO.File.WriteAllText(frm.FileName, FastColoredTextBox1.Text)

        End If
    End Sub

    Private Sub ListBoxGetIMAGES_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxGetIMAGES.DoubleClick

        ' A double-click with no item selected opens nothing.
        If ListBoxGetIMAGES.SelectedItem Is Nothing Then Return
        Form1.NewLinkTab = ListBoxGetIMAGES.SelectedItem.ToString
        Form1.NewLinkTabClick()
    End Sub

    Private Sub ListBoxGetIMAGES_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxGetIMAGES.SelectedValueChanged
        ' Clearing the selection also raises this event with no item, so the guard stops the
        ' preview from loading a null location.
        If ListBoxGetIMAGES.SelectedItem Is Nothing Then Return
        ' The selected entry text serves as both the image location to load and the label caption.
        PictureBoxGetImage.ImageLocation = ListBoxGetIMAGES.SelectedItem.ToString()
        LabelGetURL.Text = ListBoxGetIMAGES.SelectedItem.ToString

    End Sub

    Private Sub ButtonItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem9.Click
        ' The editor browser loads the current page address; the three developer-tool buttons
        ' differ only in which tool tab they select last.
        WebbrowserEDITOR.Navigate(WebControlMAINLB.Source)
        ExpandableSplitter1.Visible = True
        Animator1.Show(DeveloperTools)
        ' CanEditHTML is set before the tab switch, on all three paths.
        CanEditHTML = True
        SuperTabControl1.SelectedTab = SuperTabItem1
    End Sub

    Private Sub ButtonItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem10.Click
        WebbrowserEDITOR.Navigate(WebControlMAINLB.Source)
        ExpandableSplitter1.Visible = True
        Animator1.Show(DeveloperTools)
        CanEditHTML = True
        SuperTabControl1.SelectedTab = SuperTabItem3
    End Sub

    Private Sub ButtonItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem11.Click
        WebbrowserEDITOR.Navigate(WebControlMAINLB.Source)
        ExpandableSplitter1.Visible = True
        Animator1.Show(DeveloperTools)
        CanEditHTML = True
        SuperTabControl1.SelectedTab = SuperTabItem2
    End Sub

    Private Sub ButtonItem27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem27.Click

        My.Computer.Clipboard.GetText()

    End Sub

    Private Sub ButtonItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem26.Click
        My.Computer.Clipboard.SetText(WebControlMAINLB.Selection.Text.ToString)
    End Sub

    Private Sub ButtonItem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem25.Click
        My.Computer.Clipboard.SetText(WebControlMAINLB.Selection.Text.ToString)
    End Sub

    Private Sub ButtonItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem22.Click
        Dim frm As SaveFileDialog = New SaveFileDialog
        'Then add the filters:

        frm.Filter = "HTML files|*.html|All files|*.*"

        frm.Title = "Save HTML ..."

        'Here we are displaying the window after that we will save the file:

        If frm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            ' Same save flow as Save_Click, writing the editor text to the chosen HTML file.
            IO.File.WriteAllText(frm.FileName, FastColoredTextBox1.Text)

        End If
    End Sub

    Private Sub ButtonItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem12.Click
        ' New tabs and windows are created by Form1, not by this control.
        Form1.NewTabClick()
    End Sub

    Private Sub ButtonItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem13.Click
        Form1.NewWindowClick()
    End Sub

    Private Sub CopySelectText_Click(sender As Object, e As EventArgs) Handles CopySelectText.Click
        My.Computer.Clipboard.SetText(WebControlMAINLB.Selection.Text.ToString)
    End Sub

    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        ' Polled on each tick because the download count is read from the web session rather than
        ' pushed to this control. When it is zero, LabelItem4 shows "(none)" and the other two
        ' labels show 0.
        If WebControlMAINLB.WebSession.ActiveDownloads.Count() = 0 Then
            LabelItem4.Text = "           Active Downloads: (none)"
            DownloadsCount.Text = "Active Downloads: 0"
            Downloads_Manager.DownloadsCount.Text = "Active Downloads: 0"
        Else
            If Not WebControlMAINLB.WebSession.ActiveDownloads.Count() = 0 Then
                ' With 2 downloads all three labels read "Active Downloads: 2"; the leading spaces
                ' pad LabelItem4's text only.
                LabelItem4.Text = "           Active Downloads: " + WebControlMAINLB.WebSession.ActiveDownloads.Count().ToString
                DownloadsCount.Text = "Active Downloads: " + WebControlMAINLB.WebSession.ActiveDownloads.Count().ToString
                Downloads_Manager.DownloadsCount.Text = "Active Downloads: " + WebControlMAINLB.WebSession.ActiveDownloads.Count().ToString
            End If

        End If
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Back and forward availability is re-read on every tick, so the buttons follow history
        ' changes from any navigation.
        ButtonX1.Enabled = WebControlMAINLB.CanGoBack
        ButtonX2.Enabled = WebControlMAINLB.CanGoForward
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim sfd As New SaveFileDialog
        sfd.Title = "Print To PDF ..."
        sfd.FileName = ""
        sfd.Filter = "PDF files|*.pdf|All files|*.*"
        If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Only the folder of the chosen file name is used, e.g. C:\out\page.pdf gives C:\out;
            ' the typed file name is not passed on.
            WebControlMAINLB.PrintToFile(IO.Path.GetDirectoryName(sfd.FileName), PrintConfig.Default)
            PrintPath = IO.Path.GetDirectoryName(sfd.FileName)
        End If

    End Sub

    Private Sub SafePanel_Click(sender As Object, e As EventArgs) Handles SafePanel.Click
        ' All three page-info handlers do the same thing: show the panel, then ask the web view
        ' for fresh page information.
        PageInfoPanel.Show()
        WebControlMAINLB.RequestPageInfo()

    End Sub
    Private Sub SafeBtn_Click(sender As Object, e As EventArgs) Handles SafeBtn.Click
        PageInfoPanel.Show()
        WebControlMAINLB.RequestPageInfo()

    End Sub
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        PageInfoPanel.Show()
        WebControlMAINLB.RequestPageInfo()

    End Sub

    Private Sub ButtonItem16_Click(sender As Object, e As EventArgs) Handles ButtonItem16.Click
        ' Opening the feedback tab uses the same one-time 190 pixel layout shift as the settings
        ' tab above, guarded by the feedback tab's own visibility.
        If Form1.FeedbackTab.Visible = False Then
            Form1.Button2.Location = New System.Drawing.Point(Form1.Button2.Location.X + 190, Form1.Button2.Location.Y)
            Form1.PictureBox12.Size = New System.Drawing.Size(Form1.PictureBox12.Size.Width - 190, Form1.PictureBox12.Size.Height)
            Form1.PictureBox12.Location = New System.Drawing.Point(Form1.PictureBox12.Location.X + 190, Form1.PictureBox12.Location.Y)
            Form1.FeedbackTab.Visible = True
            Form1.SuperTabControl1.SelectedTab = Form1.FeedbackTab
        Else
            Form1.SuperTabControl1.SelectedTab = Form1.FeedbackTab

        End If
    End Sub

    Private Sub ListBoxGetURLS_DoubleClick(sender As Object, e As EventArgs) Handles ListBoxGetURLS.DoubleClick
        ' The address is stored on Form1 before NewLinkTabClick is called. The image list and the
        ' about link follow the same order. A double-click with no item selected opens nothing.
        If ListBoxGetURLS.SelectedItem Is Nothing Then Return
        Form1.NewLinkTab = ListBoxGetURLS.SelectedItem.ToString
        Form1.NewLinkTabClick()
    End Sub

    Private Sub PanelEx3_Click(sender As Object, e As EventArgs) Handles PanelEx3.Click
        AboutPanel.Hide()
    End Sub

    Private Sub ButtonItem17_Click(sender As Object, e As EventArgs) Handles ButtonItem17.Click
        ' The licence box colours are reset each time before the about panel is shown.
        LicenseTextBox.ForeColor = Color.DimGray
        LicenseTextBox.BackColor = Color.WhiteSmoke
        AboutPanel.Show()
    End Sub

    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click
        ' The link goes through Form1's NewLinkTab hand-off, and the about panel is closed after
        ' the tab is opened.
        Form1.NewLinkTab = "http://www.vendor.example"
        Form1.NewLinkTabClick()
        AboutPanel.Hide()
    End Sub
End Class
