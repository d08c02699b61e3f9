' Connects the main form to the Awesomium web core and to the Windows taskbar thumbnail toolbar.
' The constructor hooks WebCore.Started before starting the core. Once the core starts, the form
' becomes its resource interceptor. From then on, every GET request gets an extra User-Agent
' header and a fixed referrer. Every navigation is allowed. Thumbnail button clicks are routed by
' tooltip text. Closing the form can reset the theme controls on this form and on AppCol, then
' launch an external script.
Imports Awesomium.Core, Awesomium.Windows.Forms, System.Threading
Imports System.ComponentModel, System.Windows, Microsoft.Win32
Imports System.Net

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    Implements IResourceInterceptor


    ''' <summary>
    ''' ThumbnailButton_Click tells these three buttons apart only by their tooltip strings, so a
    ''' caption changed here must also change there.
    ''' </summary>
    Dim Btn1 As New Microsoft.WindowsAPICodePack.Taskbar.ThumbnailToolBarButton(My.Resources.add_tab_button_new_non_trans, "Add Tab")
    Dim Btn2 As New Microsoft.WindowsAPICodePack.Taskbar.ThumbnailToolBarButton(My.Resources.Settings_Logo_and_Icon, "Settings")
    Dim Btn3 As New Microsoft.WindowsAPICodePack.Taskbar.ThumbnailToolBarButton(My.Resources.Apps_TOP_small_icon, "My Collection")
    Public ClearThemesOnExit As Boolean = False
    Public TABCOUNTER As Integer = 0
    Dim firststartTABCOUNT As Boolean = True
    Public StartClosingLB As Boolean = False
    Public IsBackImage As Boolean = False
    Dim scnd As Boolean = True
    Public Sub ThumbnailButton_Click(ByVal sender As Object, ByVal e As Microsoft.WindowsAPICodePack.Taskbar.ThumbnailButtonClickedEventArgs)

        ' A tooltip matching none of the three branches does nothing.
        If e.ThumbnailButton.Tooltip = "Add Tab" Then
            NewTabClick()
        ElseIf e.ThumbnailButton.Tooltip = "Settings" Then
            ' On first opening, Button2 and PictureBox12 both move 190 right and PictureBox12
            ' shrinks by 190, so its right edge stays put. For example, X 100 and width 500 become
            ' X 290 and width 310, still ending at 600. The Visible check stops a repeat click
            ' from shifting them again.
            If SettingsTab.Visible = False Then
                Button2.Location = New Point(Button2.Location.X + 190, Button2.Location.Y)

                PictureBox12.Size = New Size(PictureBox12.Size.Width - 190, PictureBox12.Size.Height)
                PictureBox12.Location = New Point(PictureBox12.Location.X + 190, PictureBox12.Location.Y)

                SettingsTab.Visible = True
                TabControl1.SelectedTab = SettingsTabItem
                SuperTabControl1.SelectedTab = SettingsTab
            Else
                TabControl1.SelectedTab = SettingsTabItem
                SuperTabControl1.SelectedTab = SettingsTab
            End If
        ElseIf e.ThumbnailButton.Tooltip = "My Collection" Then
            AppCol.Show()
        End If

    End Sub
    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Images are replaced with 1x1 bitmaps rather than Nothing. AppCol's copies of the theme
        ' controls get the same reset so both forms show no theme.
        If ClearThemesOnExit = True Then
            IsBackImage = False
            ThemePictureBox.BackgroundImage = New Bitmap(1, 1)
            BackImage = New Bitmap(1, 1)
            PanelPrev.BackgroundImage = New Bitmap(1, 1)
            LabelThemeCurrent.ForeColor = Color.DimGray
            LabelThemeCurrent.Text = "(none)"
            LabelCurrentInstallTheme.Text = ""
            BStyleG.Checked = True
            BStyleI.Checked = False
            TextBoxX4.Text = ""
            AppCol.ThemePictureBox.BackgroundImage = New Bitmap(1, 1)
            AppCol.PanelPrev.BackgroundImage = New Bitmap(1, 1)
            AppCol.LabelThemeCurrent.ForeColor = Color.DimGray
            AppCol.LabelThemeCurrent.Text = "(none)"
            AppCol.LabelCurrentInstallTheme.Text = ""
            AppCol.BStyleG.Checked = True
            AppCol.BStyleI.Checked = False
            AppCol.TextBoxX4.Text = ""

            ' Runs after the controls are reset, and Process.Start returns without waiting for the
            ' script to finish.
            System.Diagnostics.Process.Start("C:\MelreRia\ClearThemes_LBQG67BKkjhb7i.vbs")

        End If
    End Sub

    Public Dragging = 0
    Public ClearCacheCheck As Boolean = False
    Public ClearCookiesCheck As Boolean = False
    Public PrivateModeEnabled As Boolean = False
    Public QuickCutsEnabled As Boolean = True

    Public DownloaderClient As New System.Net.WebClient

    ''' <summary>
    ''' Each quick-access slot 1 to 3 has three flags. By default exactly one is true: settings for
    ''' slot 1, bookmark for slot 2, app collection for slot 3.
    ''' </summary>
    Public QAB_1_IsSettings As Boolean = True
    Public QAB_1_IsBookmark As Boolean = False
    Public QAB_1_IsAppColl As Boolean = False
    Public QAB_2_IsSettings As Boolean = False
    Public QAB_2_IsBookmark As Boolean = True
    Public QAB_2_IsAppColl As Boolean = False
    Public QAB_3_IsSettings As Boolean = False
    Public QAB_3_IsBookmark As Boolean = False
    Public QAB_3_IsAppColl As Boolean = True

    Public Sub WebcoreIntro(sender As Object, e As CoreStartEventArgs)
        ' Set inside the Started handler, so the interceptor is only assigned once the core is
        ' running.
        WebCore.ResourceInterceptor = Me
    End Sub
    Public Function OnRequest(request As ResourceRequest) As ResourceResponse Implements IResourceInterceptor.OnRequest
        ' Returning Nothing supplies no substitute response, so the request proceeds as made.
        ' Non-GET requests are passed through unchanged.
        If request.Method <> "GET" Then
            Return Nothing
        End If

        request.AppendExtraHeader("User-Agent", "Mozilla/5.0 (Windows NT 6.1; WOW64) AppleWebKit/535.19 (KHTML, like Gecko) Chrome/18.0.1003.1 Safari/535.19 MelreRia/3.0.0.0")

        request.Referrer = "http://www.vendor.example"

        Return Nothing
    End Function


    Public Sub New()

        ' Attached before Initialize so the Started event raised by that startup reaches the
        ' handler.
        AddHandler WebCore.Started, AddressOf WebcoreIntro
        If WebCore.IsRunning = False Then

            Dim settings = New WebConfig()
            ' Port 0 keeps remote debugging off, so no local process can inspect or control pages.
            settings.RemoteDebuggingPort = 0
            ' The core is initialized before InitializeComponent builds the form's controls.
            WebCore.Initialize(settings)
        End If
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Function OnFilterNavigation(request As NavigationRequest) As Boolean Implements IResourceInterceptor.OnFilterNavigation
        ' False lets every navigation through.
        Return False
    End Function
    Public CanBookmark As Boolean = True

End Class
