' Handles the embedded Awesomium web control's events for one browser tab and keeps the
' surrounding chrome in step with the page. When a frame starts loading, the handlers disable the
' navigation buttons and show busy indicators. When it completes, they re-enable the buttons and
' pick the tab icon. ShowPageInfo fills the info panel from the page's security details. It also
' shows or hides TrustedBrowserPage, which LoadingFrameComplete later reads to choose between the
' fixed logo and the site's favicon. Other handlers drive the context menu, selection shortcuts,
' print notices, zoom, the settings shortcuts and the JavaScript console. Tab icons and titles are
' always written to Form1's currently selected tab.
Imports System.IO
Imports System.Net
Imports System.IO.Compression
Imports Awesomium.Core
Imports Awesomium.Windows.Forms
Imports Ionic.Zip
Imports FastColoredTextBoxNS
Imports System.Runtime.InteropServices
Partial Public Class NewTab
	Inherits System.Windows.Forms.UserControl




	''' <summary>
	''' Puts the tab into its busy state. LoadingFrameComplete undoes each change made here, so a
	''' control added to this list needs a matching line there.
	''' </summary>
	Private Sub WebControlMAINLB_LoadingFrame(sender As Object, e As Awesomium.Core.LoadingFrameEventArgs) Handles WebControlMAINLB.LoadingFrame
		Form1.SuperTabControl1.SelectedTab.EnableImageAnimation = True
		Form1.SuperTabControl1.SelectedTab.Image = My.Resources.transparent_loading
		' Keeps WebbrowserEDITOR pointed at the same address as the main view, so the developer
		' tools show the page being loaded.
		WebbrowserEDITOR.Navigate(WebControlMAINLB.Source)
		PictureBox1.Image = My.Resources.transparent_loading
		' These six buttons and LabelItem1 stay disabled until LoadingFrameComplete re-enables
		' exactly the same set.
		ButtonItem4.Enabled = False
		ButtonItem22.Enabled = False
		ButtonItem23.Enabled = False
		ButtonItem25.Enabled = False
		ButtonItem26.Enabled = False
		ButtonItem27.Enabled = False
		LabelItem1.Enabled = False
		' ButtonX3 shows the stop icon while loading; LoadingFrameComplete switches it back to the
		' refresh icon.
		ButtonX3.Image = My.Resources.Stop_Icon1
		' Indeterminate taskbar progress lasts until LoadingFrameComplete sets NoProgress.
		Microsoft.WindowsAPICodePack.Taskbar.TaskbarManager.Instance().SetProgressState(Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState.Indeterminate) ' start loading in taskbar
	End Sub


	''' <summary>
	''' Restores the controls disabled in LoadingFrame and then picks the page icon. The branches
	''' are tried in order: the trusted-page panel, then the new tab page, then the site's own
	''' favicon.
	''' </summary>
	Private Sub WebControlMAINLB_LoadingFrameComplete(sender As Object, e As Awesomium.Core.FrameEventArgs) Handles WebControlMAINLB.LoadingFrameComplete

		ButtonItem4.Enabled = True
		ButtonItem22.Enabled = True
		ButtonItem23.Enabled = True
		ButtonItem25.Enabled = True
		ButtonItem26.Enabled = True
		ButtonItem27.Enabled = True
		LabelItem1.Enabled = True


		' TrustedBrowserPage is shown or hidden through Animator1 in ShowPageInfo, so this branch
		' follows whatever that handler last decided.
		If TrustedBrowserPage.Visible = True Then
			PictureBox1.Image = My.Resources.MelreRia_redesigned_logo_blue_small_trusted_page
			INFOfavicon.Image = My.Resources.MelreRia_redesigned_logo_blue_large_trusted_page
			' A 15x15 copy is made for the tab header; PictureBox1 and INFOfavicon get the
			' unscaled resources.
			Form1.SuperTabControl1.SelectedTab.Image = New Bitmap(My.Resources.MelreRia_redesigned_logo_blue_large_trusted_page, New Size(15, 15))
		ElseIf IsHostOf(WebControlMAINLB.Source, "northwindsoftware.example") AndAlso WebControlMAINLB.Source.AbsolutePath.StartsWith("/lbnewtab.html", StringComparison.Ordinal) Then
			' Reached when the host is the domain or one of its subdomains and the path begins
			' with "/lbnewtab.html". The path check is ordinal, so it is case-sensitive.
			PictureBox1.Image = My.Resources.MelreRia_redesigned_logo_blue_small_trusted_page
			INFOfavicon.Image = My.Resources.MelreRia_redesigned_logo_blue_large_trusted_page
			Form1.SuperTabControl1.SelectedTab.Image = New Bitmap(My.Resources.MelreRia_redesigned_logo_blue_large_trusted_page, New Size(15, 15))
		Else
			' The tab takes the page's title whether or not its favicon loads below.
			Form1.SuperTabControl1.SelectedTab.Text = (WebControlMAINLB.Title)
			' Any failure here falls to the Catch and the default page icon. That includes DNS or
			' connection errors, an HTTP error status raised as WebException, and data
			' Image.FromStream cannot decode. GetResponse blocks until the server answers or the
			' request fails.
			Try

				Dim u As Uri = WebControlMAINLB.Source
				Dim ico As String = String.Concat("http://", u.Host(), "/favicon.ico")

				Dim request As WebRequest = WebRequest.Create(ico)

				Using response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)

					Dim responseStream As Stream = response.GetResponseStream()
					Dim img As Image = Image.FromStream(responseStream)


					PictureBox1.Image = img
					INFOfavicon.Image = img


					' The Settings and Feedback tabs keep their own icons; the empty branches skip
					' the assignment for them.
					If Form1.SettingsTab.IsSelected = True Then
					ElseIf Form1.FeedbackTab.IsSelected = True Then
					Else
						Form1.SuperTabControl1.SelectedTab.Image = New Bitmap(img, New Size(15, 15))
					End If
				End Using
			Catch ex As Exception
				' Only PictureBox1 gets the fallback; INFOfavicon keeps whatever image it had
				' before.
				PictureBox1.Image = My.Resources.Page
				If Form1.SettingsTab.IsSelected = True Then
				ElseIf Form1.FeedbackTab.IsSelected = True Then
				Else
					Form1.SuperTabControl1.SelectedTab.Image = My.Resources.Page
				End If
			End Try

		End If



		ButtonX3.Image = My.Resources.Refresh_Icon_improv
		Microsoft.WindowsAPICodePack.Taskbar.TaskbarManager.Instance().SetProgressState(Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState.NoProgress) ' stop loading in taskbar
		' Set after every completed load, whichever icon branch ran.
		StopBool = True
	End Sub


	''' <summary>
	''' Only the tab icon changes here. The buttons disabled in LoadingFrame and the taskbar state
	''' are restored only in LoadingFrameComplete.
	''' </summary>
	Private Sub WebControlMAINLB_LoadingFrameFailed(sender As Object, e As Awesomium.Core.LoadingFrameFailedEventArgs) Handles WebControlMAINLB.LoadingFrameFailed
		Form1.SuperTabControl1.SelectedTab.Image = New Bitmap(My.Resources.Error_Logo, New Size(15, 15))
	End Sub

	''' <summary>
	''' The login badge is hidden when the request is cancelled and shown otherwise, with
	''' PictureBox1 switched to the login icon.
	''' </summary>
	Private Sub WebControlMAINLB_LoginRequest(sender As Object, e As Awesomium.Core.LoginRequestEventArgs) Handles WebControlMAINLB.LoginRequest
		If e.Cancel Then
			Animator1.Hide(LoginBadge)
		Else
			PictureBox1.Image = My.Resources.Login_Request_Icon1
			Animator1.Show(LoginBadge)
		End If
	End Sub


	''' <summary>
	''' The three print handlers share PrintNotificationPic and differ only in its image; only
	''' completion also beeps. Clicking the picture hides it (see PrintNotificationPic_Click).
	''' </summary>
	Private Sub WebControlMAINLB_PrintComplete(sender As Object, e As Awesomium.Core.PrintCompleteEventArgs) Handles WebControlMAINLB.PrintComplete
		PrintNotificationPic.Image = My.Resources.Print_Notification
		Animator1.Show(PrintNotificationPic)
		My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
	End Sub

	Private Sub WebControlMAINLB_PrintFailed(sender As Object, e As Awesomium.Core.PrintOperationEventArgs) Handles WebControlMAINLB.PrintFailed
		PrintNotificationPic.Image = My.Resources.Print_Fail_Notification
		Animator1.Show(PrintNotificationPic)
	End Sub


	Private Sub WebControlMAINLB_Printing(sender As Object, e As Awesomium.Core.PrintOperationEventArgs) Handles WebControlMAINLB.Printing
		PrintNotificationPic.Image = My.Resources.Print_Success_Notification
		Animator1.Show(PrintNotificationPic)
	End Sub

	''' <summary>
	''' With quick cuts disabled nothing changes, so the panels keep their previous state. An empty
	''' selection hides four controls plus qcexpand. A non-empty one shows the four but leaves
	''' qcexpand as it was.
	''' </summary>
	Private Sub WebControlMAINLB_SelectionChanged(sender As Object, e As Awesomium.Core.WebSelectionEventArgs) Handles WebControlMAINLB.SelectionChanged
		If Form1.QuickCutsEnabled = True Then
			If e.Selection.Text = "" Then
				CopySelectText.Hide()
				SearchSelectText.Hide()
				SpeakSelectText.Hide()
				QCpanel.Hide()
				qcexpand.Hide()
			Else
				CopySelectText.Show()
				SearchSelectText.Show()
				SpeakSelectText.Show()
				QCpanel.Show()
			End If
		End If
	End Sub
	Private Sub WebControlMAINLB_SelectLocalFiles(sender As Object, e As Awesomium.Core.FileDialogEventArgs) Handles WebControlMAINLB.SelectLocalFiles
		Animator1.Show(FileSelectBadge)
	End Sub

	''' <summary>
	''' The menu items are set by media type. ImageSaveURL holds the source for both image and file
	''' saves. For any other media type it keeps the previous value.
	''' </summary>
	Private Sub WebControlMAINLB_ShowContextMenu(sender As Object, e As Awesomium.Core.ContextMenuEventArgs) Handles WebControlMAINLB.ShowContextMenu
		' Prevent the view from displaying its default context menu
		e.Handled = True
		If e.Info.MediaType = MediaType.Image Then
			ImageSaveURL = e.Info.SourceURL.ToString
			ToolStripSaveImage.Visible = True
			ToolStripSeparator2.Visible = True
			SaveAudioAsToolStripMenuItem.Visible = False
			OpenImageInNewTabToolStripMenuItem.Visible = True
			ToolStripSeparator3.Visible = True

		ElseIf e.Info.MediaType = MediaType.File Then
			ImageSaveURL = e.Info.SourceURL.ToString
			SaveAudioAsToolStripMenuItem.Visible = True
			ToolStripSaveImage.Visible = False
			ToolStripSeparator2.Visible = True
			OpenImageInNewTabToolStripMenuItem.Visible = False
			ToolStripSeparator3.Visible = False
		Else
			SaveAudioAsToolStripMenuItem.Visible = False
			ToolStripSaveImage.Visible = False
			ToolStripSeparator2.Visible = False
			OpenImageInNewTabToolStripMenuItem.Visible = False
			ToolStripSeparator3.Visible = False
		End If



		' TargURL is updated only when a link is under the cursor, so otherwise it keeps the last
		' link's address. Both branches open the menu at the screen position of the mouse.
		If WebControlMAINLB.HasTargetURL = True Then
			ToolStripSeparatorNW.Visible = True
			ToolStripNtab.Visible = True
			ToolStripNwindow.Visible = True
			TargURL = WebControlMAINLB.TargetURL.ToString
			WebControlContextMenu1.Show(MousePosition.X, MousePosition.Y)
		Else
			ToolStripSeparatorNW.Visible = False
			ToolStripNtab.Visible = False
			ToolStripNwindow.Visible = False
			WebControlContextMenu1.Show(MousePosition.X, MousePosition.Y)
		End If

	End Sub


	''' <summary>
	''' The address is passed through the Form1.NewLinkTab field, so it must be set before
	''' NewLinkTabClick runs.
	''' </summary>
	Private Sub WebControlMAINLB_ShowCreatedWebView(sender As Object, e As Awesomium.Core.ShowCreatedWebViewEventArgs) Handles WebControlMAINLB.ShowCreatedWebView
		Form1.NewLinkTab = e.TargetURL.ToString
		Form1.NewLinkTabClick()
	End Sub



	''' <summary>
	''' Fills the info panel; the first matching branch wins. A search subdomain address whose path
	''' starts with "/lbnewtab.html" therefore takes the first branch. The isearch host doesn't
	''' satisfy the search check, because IsHostOf needs an exact match or a leading dot. The fourth
	''' branch tests the address box text rather than Source.
	''' </summary>
	Private Sub WebControlMAINLB_ShowPageInfo(sender As Object, e As Awesomium.Core.PageInfoEventArgs) Handles WebControlMAINLB.ShowPageInfo

		If IsHostOf(WebControlMAINLB.Source, "northwindsoftware.example") AndAlso WebControlMAINLB.Source.AbsolutePath.StartsWith("/lbnewtab.html", StringComparison.Ordinal) Then
			SafePanel.Show()
			INFOaddress.Text = "New Tab Page"
			INFOsitetrust.ForeColor = Color.DodgerBlue
			INFOsitetrust.Text = "Secure MelreRia Page"

			INFOcontentstatus.Text = "Normal"


			INFOverified.Text = "Secure MelreRia Page"
			INFOurl.Text = e.Info.PageURL.Authority
			INFOlinks.Text = ListBoxGetURLS.Items.Count.ToString
			Label25.Text = "New Tab Page"
			' Showing this panel is what makes LoadingFrameComplete use the fixed logo on the next
			' completed load.
			Animator1.Show(TrustedBrowserPage)
			PictureBox1.Image = My.Resources.MelreRia_redesigned_logo_blue_small_trusted_page
			INFOfavicon.Image = My.Resources.MelreRia_redesigned_logo_blue_large_trusted_page
		ElseIf IsHostOf(WebControlMAINLB.Source, "search.northwindsoftware.example") Then
			SafePanel.Show()
			INFOaddress.Text = "http://search.northwindsoftware.example"
			INFOsitetrust.ForeColor = Color.DodgerBlue
			INFOsitetrust.Text = "Secure MelreRia Page"

			INFOcontentstatus.Text = "Normal"

			INFOverified.Text = "Secure MelreRia Page"
			INFOurl.Text = e.Info.PageURL.Authority
			INFOlinks.Text = ListBoxGetURLS.Items.Count.ToString
			Label25.Text = "http://search.northwindsoftware.example"
			Animator1.Show(TrustedBrowserPage)
			PictureBox1.Image = My.Resources.MelreRia_redesigned_logo_blue_small_trusted_page
			INFOfavicon.Image = My.Resources.MelreRia_redesigned_logo_blue_large_trusted_page

		ElseIf IsHostOf(WebControlMAINLB.Source, "isearch.northwindsoftware.example") Then
			SafePanel.Show()
			INFOaddress.Text = "http://isearch.northwindsoftware.example"
			INFOsitetrust.ForeColor = Color.DodgerBlue
			INFOsitetrust.Text = "Secure MelreRia Page"

			INFOcontentstatus.Text = "Normal"

			INFOverified.Text = "Secure MelreRia Page"
			INFOurl.Text = e.Info.PageURL.Authority
			INFOlinks.Text = ListBoxGetURLS.Items.Count.ToString
			Label25.Text = "http://isearch.northwindsoftware.example"
			Animator1.Show(TrustedBrowserPage)
			PictureBox1.Image = My.Resources.MelreRia_redesigned_logo_blue_small_trusted_page
			INFOfavicon.Image = My.Resources.MelreRia_redesigned_logo_blue_large_trusted_page

		ElseIf IsHttpAddressOf(TextBoxDropDown1.Text, "northwindsoftware.example") Then
			SafePanel.Show()
			INFOaddress.Text = "http://www.northwindsoftware.example"
			INFOsitetrust.ForeColor = Color.Green
			INFOsitetrust.Text = "Authenticated"
			INFOcontentstatus.Text = "Normal"
			INFOverified.Text = "Northwind Software"

			INFOurl.Text = e.Info.PageURL.Authority
			INFOlinks.Text = ListBoxGetURLS.Items.Count.ToString
			' The address-box match only hides the trusted panel, so LoadingFrameComplete falls
			' through to the favicon fetch.
			Animator1.Hide(TrustedBrowserPage)
		Else
			Animator1.Hide(TrustedBrowserPage)


			' SafePanel is shown only for Authenticated and BrokenSafe only for
			' AuthenticationBroken. Unauthenticated also hides CertificateErrorPanel.
			If e.Info.SecurityStatus = Awesomium.Core.SecurityStatus.Authenticated Then
				SafePanel.Show()
				INFOsitetrust.ForeColor = Color.Green
				INFOsitetrust.Text = "Authenticated"

			Else
				SafePanel.Hide()
			End If

			If e.Info.SecurityStatus = Awesomium.Core.SecurityStatus.Unauthenticated Then
				SafePanel.Hide()
				BrokenSafe.Hide()
				CertificateErrorPanel.Hide()
				INFOsitetrust.ForeColor = Color.Gray
				INFOsitetrust.Text = "Unauthenticated"
			End If
			If e.Info.SecurityStatus = Awesomium.Core.SecurityStatus.AuthenticationBroken Then
				BrokenSafe.Show()
				INFOsitetrust.ForeColor = Color.Orange
				INFOsitetrust.Text = "Authentication Broken"
			Else
				BrokenSafe.Hide()
			End If

			INFOaddress.Text = WebControlMAINLB.Source.ToString
			' Each status is compared for equality. Any value other than these three leaves
			' INFOcontentstatus with its previous text.
			If e.Info.ContentStatus = Awesomium.Core.ContentStatusFlags.DisplayedInsecureContent Then
				INFOcontentstatus.Text = "Displayed Insecure Content"
			Else
				If e.Info.ContentStatus = Awesomium.Core.ContentStatusFlags.Normal Then
					INFOcontentstatus.Text = "Normal"
				Else
					If e.Info.ContentStatus = Awesomium.Core.ContentStatusFlags.RanInsecureContent Then
						INFOcontentstatus.Text = "Ran Insecure Content"
					End If
				End If
			End If
			' In VB a Nothing string equals "", so a missing issuer also shows "(Not Available)".
			If e.Info.CertIssuer = "" Then
				INFOverified.Text = "(Not Available)"
			Else
				INFOverified.Text = e.Info.CertIssuer
			End If

			INFOurl.Text = e.Info.PageURL.Authority
			INFOlinks.Text = ListBoxGetURLS.Items.Count.ToString
		End If
		If TextBoxDropDown1.Text.Contains("https://") Then
			TextBoxDropDown1.ForeColor = Color.Green
		Else
			TextBoxDropDown1.ForeColor = Color.DimGray
		End If
	End Sub


	''' <summary>
	''' Checked on every hovered-link change. On a certificate error the view's content is replaced
	''' with the CertificateError resource HTML.
	''' </summary>
	Private Sub WebControlMAINLB_TargetURLChanged(sender As Object, e As Awesomium.Core.UrlEventArgs) Handles WebControlMAINLB.TargetURLChanged

		If WebControlMAINLB.HasCertificateError = True Then
			CertificateErrorPanel.Show()
			WebControlMAINLB.LoadHTML(My.Resources.CertificateError)
		Else
			CertificateErrorPanel.Hide()
		End If
	End Sub



	Private Sub ButtonItem33_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem33.Click
		WebControlMAINLB.ZoomIn()
		' The label shows the Zoom value after each step; LabelZoom_Click resets the zoom but
		' doesn't rewrite this label.
		LabelZoom.Text = WebControlMAINLB.Zoom
	End Sub

	Private Sub ButtonItem30_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem30.Click
		WebControlMAINLB.ZoomOut()
		LabelZoom.Text = WebControlMAINLB.Zoom
	End Sub

	''' <summary>
	''' The 190-pixel shift of Button2 and PictureBox12 is applied only on the call that makes
	''' SettingsTab visible, so repeated clicks don't keep moving them. Both branches then open the
	''' History page; ButtonItem7_Click does the same for Appearance.
	''' </summary>
	Private Sub ButtonItem1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem1.Click
		If Form1.SettingsTab.Visible = False Then
			Form1.Button2.Location = New System.Drawing.Point(Form1.Button2.Location.X + 190, Form1.Button2.Location.Y)
			Form1.PictureBox12.Size = New System.Drawing.Size(Form1.PictureBox12.Size.Width - 190, Form1.PictureBox12.Size.Height)
			Form1.PictureBox12.Location = New System.Drawing.Point(Form1.PictureBox12.Location.X + 190, Form1.PictureBox12.Location.Y)
			Form1.SettingsTab.Visible = True
			Form1.Animator1.Show(Form1.PictureBox1)
			Form1.TabControl1.SelectedTab = Form1.HistoryTabItem
			Form1.SuperTabControl1.SelectedTab = Form1.SettingsTab
		Else
			Form1.Animator1.Show(Form1.PictureBox1)
			Form1.TabControl1.SelectedTab = Form1.HistoryTabItem
			Form1.SuperTabControl1.SelectedTab = Form1.SettingsTab
		End If
	End Sub


	Private Sub ButtonItem3_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem3.Click
		Form1.QuickAccess(True, False, False)
	End Sub

	Private Sub ButtonItem7_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem7.Click
		If Form1.SettingsTab.Visible = False Then
			Form1.Button2.Location = New System.Drawing.Point(Form1.Button2.Location.X + 190, Form1.Button2.Location.Y)
			Form1.PictureBox12.Size = New System.Drawing.Size(Form1.PictureBox12.Size.Width - 190, Form1.PictureBox12.Size.Height)
			Form1.PictureBox12.Location = New System.Drawing.Point(Form1.PictureBox12.Location.X + 190, Form1.PictureBox12.Location.Y)
			Form1.SettingsTab.Visible = True
			Form1.Animator1.Show(Form1.PictureBox1)
			Form1.TabControl1.SelectedTab = Form1.AppearanceTabItem
			Form1.SuperTabControl1.SelectedTab = Form1.SettingsTab
		Else
			Form1.Animator1.Show(Form1.PictureBox1)
			Form1.TabControl1.SelectedTab = Form1.AppearanceTabItem
			Form1.SuperTabControl1.SelectedTab = Form1.SettingsTab
		End If
	End Sub

	''' <summary>
	''' CertificateErrorPanelHover opens when hovering the certificate panel, Label1 or Button5. It
	''' closes only when the mouse leaves the hover panel itself.
	''' </summary>
	Private Sub CertificateErrorPanelHover_MouseLeave(sender As System.Object, e As System.EventArgs) Handles CertificateErrorPanelHover.MouseLeave
		CertificateErrorPanelHover.Hide()
	End Sub

	Private Sub CertificateErrorPanel_MouseHover(sender As System.Object, e As System.EventArgs) Handles CertificateErrorPanel.MouseHover
		CertificateErrorPanelHover.Show()
	End Sub

	Private Sub Label1_MouseHover(sender As System.Object, e As System.EventArgs) Handles Label1.MouseHover
		CertificateErrorPanelHover.Show()
	End Sub

	Private Sub Button5_MouseHover(sender As System.Object, e As System.EventArgs) Handles Button5.MouseHover
		CertificateErrorPanelHover.Show()
	End Sub

	''' <summary>
	''' Runs only once the document is ready. Text exactly equal to "console.clear" clears ListBox1
	''' and SelectedConsoleMsg instead of being executed. Any other text runs as JavaScript in the
	''' page.
	''' </summary>
	Private Sub Button11_Click(sender As System.Object, e As System.EventArgs) Handles Button11.Click
		If WebControlMAINLB.IsDocumentReady = True Then
			If FastColoredTextBox2.Text = "console.clear" Then
				ListBox1.Items.Clear()
				SelectedConsoleMsg.Clear()
			Else
				WebControlMAINLB.ExecuteJavascript(Me.FastColoredTextBox2.Text)
			End If
		End If
	End Sub

	''' <summary>
	''' These editing buttons forward straight to FastColoredTextBox2's own undo, redo and clipboard
	''' operations.
	''' </summary>
	Private Sub Button23_Click(sender As System.Object, e As System.EventArgs) Handles Button23.Click
		FastColoredTextBox2.Undo()
	End Sub

	Private Sub Button22_Click(sender As System.Object, e As System.EventArgs) Handles Button22.Click
		FastColoredTextBox2.Redo()
	End Sub

	Private Sub Button20_Click(sender As System.Object, e As System.EventArgs) Handles Button20.Click
		FastColoredTextBox2.Cut()
	End Sub

	Private Sub Button19_Click(sender As System.Object, e As System.EventArgs) Handles Button19.Click
		FastColoredTextBox2.Copy()
	End Sub

	Private Sub Button18_Click(sender As System.Object, e As System.EventArgs) Handles Button18.Click
		FastColoredTextBox2.Paste()
	End Sub

	''' <summary>
	''' Loads the current page into the editor view and sets CanEditHTML to True before switching to
	''' SuperTabItem4.
	''' </summary>
	Private Sub ButtonItem24_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem24.Click
		WebbrowserEDITOR.Navigate(WebControlMAINLB.Source)
		ExpandableSplitter1.Visible = True
		Animator1.Show(DeveloperTools)
		CanEditHTML = True
		SuperTabControl1.SelectedTab = SuperTabItem4
	End Sub


	''' <summary>
	''' Every title change records history in this tab and in Form1, so a page that changes its
	''' title several times records several entries.
	''' </summary>
	Private Sub WebControlMAINLB_TitleChanged(sender As Object, e As Awesomium.Core.TitleChangedEventArgs) Handles WebControlMAINLB.TitleChanged
		HistoryClick()
		Form1.HistoryClick()
	End Sub

	Private Sub LabelZoom_Click(sender As System.Object, e As System.EventArgs) Handles LabelZoom.Click
		WebControlMAINLB.ResetZoom()
	End Sub


	Private Sub PrintNotificationPic_Click(sender As System.Object, e As System.EventArgs) Handles PrintNotificationPic.Click

		' The notice is hidden on every click, but the print folder opens only once printing has
		' finished.
		PrintNotificationPic.Hide()
		If Not WebControlMAINLB.IsPrinting Then
			System.Diagnostics.Process.Start("explorer.exe", PrintPath)
		End If

	End Sub

	''' <summary>
	''' Matches the domain itself or any subdomain, ignoring case. For domain "d.test", "D.TEST" and
	''' "x.d.test" match. "evild.test" doesn't, because the suffix must start with a dot. A Nothing
	''' or relative Uri gives False.
	''' </summary>
	Private Shared Function IsHostOf(u As Uri, domain As String) As Boolean
		If u Is Nothing OrElse Not u.IsAbsoluteUri Then Return False
		Return String.Equals(u.Host, domain, StringComparison.OrdinalIgnoreCase) OrElse u.Host.EndsWith("." & domain, StringComparison.OrdinalIgnoreCase)
	End Function

	Private Shared Function IsHttpAddressOf(address As String, host As String) As Boolean
		Dim u As Uri = Nothing
		If address Is Nothing Then Return False
		Return Uri.TryCreate(address.Trim(), UriKind.Absolute, u) AndAlso u.Scheme = Uri.UriSchemeHttp AndAlso String.Equals(u.Host, host, StringComparison.OrdinalIgnoreCase)
	End Function

End Class
