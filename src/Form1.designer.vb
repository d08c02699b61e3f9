Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ThemePictureBox = New System.Windows.Forms.Panel()
        Me.AddBookmarkPanel = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ButtonX5 = New DevComponents.DotNetBar.ButtonX()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.BookmarkImageStatus = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.ButtonItem12 = New System.Windows.Forms.PictureBox()
        Me.Button2 = New DevComponents.DotNetBar.PanelEx()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.PrivateModeLabel = New DevComponents.DotNetBar.LabelItem()
        Me.SettingsTab = New DevComponents.DotNetBar.SuperTabItem()
        Me.FeedbackTab = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.HistoryTabItem = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.AppearanceTabItem = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.SettingsTabItem = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.BookmarksTabItem = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.AddonsTabItem = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.BStyleG = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.BStyleI = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBoxX4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.PanelPrev = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LabelThemeCurrent = New System.Windows.Forms.Label()
        Me.LabelCurrentInstallTheme = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PanelThemeCollection = New System.Windows.Forms.Panel()
        Me.ItemPanel2 = New DevComponents.DotNetBar.ItemPanel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TabFontD = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.TabFontC = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ComboBoxEx1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.IntegerInput1 = New DevComponents.Editors.IntegerInput()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.StartUpURL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SearchEngineSelect = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem5 = New DevComponents.Editors.ComboItem()
        Me.ComboItem6 = New DevComponents.Editors.ComboItem()
        Me.ComboItem7 = New DevComponents.Editors.ComboItem()
        Me.ComboItem8 = New DevComponents.Editors.ComboItem()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CheckBoxX2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckBoxX1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckBoxX10 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.AdvancedSettings = New System.Windows.Forms.Panel()
        Me.CheckBoxX3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckBoxX17 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ButtonX18 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX19 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX20 = New DevComponents.DotNetBar.ButtonX()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CheckBoxX5 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckBoxX6 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckBoxX7 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckBoxX8 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckBoxX9 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckBoxX11 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX6 = New DevComponents.DotNetBar.ButtonX()
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.INFOfavicon = New System.Windows.Forms.PictureBox()
        Me.INFOdocname = New System.Windows.Forms.Label()
        Me.INFOurl = New System.Windows.Forms.Label()
        Me.BookmarksWebBrowser = New System.Windows.Forms.WebBrowser()
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.ButtonX13 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX12 = New DevComponents.DotNetBar.ButtonX()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ProgressBarX1 = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.WebBrowser1 = New Awesomium.Windows.Forms.WebControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxX2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.MessageFeedBack = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.OK_Button = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ListBoxItem = New System.Windows.Forms.ListBox()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem11 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem6 = New DevComponents.DotNetBar.LabelItem()
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem9 = New DevComponents.DotNetBar.ButtonItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Animator1 = New AnimatorNS.Animator(Me.components)
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.ThemePictureBox.SuspendLayout()
        Me.AddBookmarkPanel.SuspendLayout()
        CType(Me.BookmarkImageStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        Me.SuperTabControlPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.PanelThemeCollection.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.IntegerInput1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.AdvancedSettings.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.INFOfavicon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel5.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ThemePictureBox
        '
        Me.ThemePictureBox.BackColor = System.Drawing.SystemColors.Control
        Me.ThemePictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Tile
        Me.ThemePictureBox.Controls.Add(Me.AddBookmarkPanel)
        Me.ThemePictureBox.Controls.Add(Me.BookmarkImageStatus)
        Me.ThemePictureBox.Controls.Add(Me.PictureBox9)
        Me.ThemePictureBox.Controls.Add(Me.ButtonItem12)
        Me.ThemePictureBox.Controls.Add(Me.Button2)
        Me.ThemePictureBox.Controls.Add(Me.PictureBox12)
        Me.ThemePictureBox.Controls.Add(Me.SuperTabControl1)
        Me.ThemePictureBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ThemePictureBox.Location = New System.Drawing.Point(0, 0)
        Me.ThemePictureBox.Name = "ThemePictureBox"
        Me.ThemePictureBox.Size = New System.Drawing.Size(1024, 700)
        '
        'AddBookmarkPanel
        '
        Me.AddBookmarkPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddBookmarkPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.AddBookmarkPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AddBookmarkPanel.Controls.Add(Me.Label13)
        Me.AddBookmarkPanel.Controls.Add(Me.Label14)
        Me.AddBookmarkPanel.Controls.Add(Me.TextBoxX1)
        Me.AddBookmarkPanel.Controls.Add(Me.ButtonX5)
        Me.AddBookmarkPanel.Controls.Add(Me.Button10)
        Me.AddBookmarkPanel.Controls.Add(Me.Button7)
        Me.AddBookmarkPanel.Location = New System.Drawing.Point(684, 30)
        Me.AddBookmarkPanel.Name = "AddBookmarkPanel"
        Me.AddBookmarkPanel.Size = New System.Drawing.Size(330, 100)
        Me.AddBookmarkPanel.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(8, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Bookmark this page"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 35)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Address:"
        '
        'TextBoxX1
        '
        Me.TextBoxX1.Location = New System.Drawing.Point(70, 32)
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.Size = New System.Drawing.Size(250, 20)
        '
        'ButtonX5
        '
        Me.ButtonX5.Location = New System.Drawing.Point(8, 64)
        Me.ButtonX5.Name = "ButtonX5"
        Me.ButtonX5.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX5.Text = "Add bookmark"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(114, 64)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(110, 26)
        Me.Button10.Text = "Remove bookmark"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(230, 64)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(90, 26)
        Me.Button7.Text = "Cancel"
        '
        'BookmarkImageStatus
        '
        Me.BookmarkImageStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BookmarkImageStatus.BackColor = System.Drawing.Color.Gold
        Me.BookmarkImageStatus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BookmarkImageStatus.Image = Global.MelreRia.My.Resources.Resources.Bookmarks_TOP_none
        Me.BookmarkImageStatus.Location = New System.Drawing.Point(938, 1)
        Me.BookmarkImageStatus.Name = "BookmarkImageStatus"
        Me.BookmarkImageStatus.Size = New System.Drawing.Size(24, 24)
        Me.BookmarkImageStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.SuperTooltip1.SetSuperTooltip(Me.BookmarkImageStatus, New DevComponents.DotNetBar.SuperTooltipInfo("Bookmark", "", "Add this page to your bookmarks, or remove it.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Default))
        '
        'PictureBox9
        '
        Me.PictureBox9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox9.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PictureBox9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox9.Image = Global.MelreRia.My.Resources.Resources.Settings_Logo_and_Icon.ToBitmap()
        Me.PictureBox9.Location = New System.Drawing.Point(968, 1)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SuperTooltip1.SetSuperTooltip(Me.PictureBox9, New DevComponents.DotNetBar.SuperTooltipInfo("Quick access", "", "Settings", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Default))
        '
        'ButtonItem12
        '
        Me.ButtonItem12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonItem12.BackColor = System.Drawing.Color.Plum
        Me.ButtonItem12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem12.Image = Global.MelreRia.My.Resources.Resources.Apps_TOP_small
        Me.ButtonItem12.Location = New System.Drawing.Point(996, 1)
        Me.ButtonItem12.Name = "ButtonItem12"
        Me.ButtonItem12.Size = New System.Drawing.Size(24, 24)
        Me.ButtonItem12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SuperTooltip1.SetSuperTooltip(Me.ButtonItem12, New DevComponents.DotNetBar.SuperTooltipInfo("Quick access", "", "My Collection", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Default))
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Location = New System.Drawing.Point(0, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(30, 26)
        Me.Button2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Button2.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.Button2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Button2.Style.Font = New System.Drawing.Font(Me.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button2.Text = "+"
        Me.SuperTooltip1.SetSuperTooltip(Me.Button2, New DevComponents.DotNetBar.SuperTooltipInfo("New tab", "", "Open a new tab with the start page.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Default))
        '
        'PictureBox12
        '
        Me.PictureBox12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox12.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox12.Location = New System.Drawing.Point(30, 0)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(994, 26)
        Me.SuperTooltip1.SetSuperTooltip(Me.PictureBox12, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Drag here to move the window.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Default))
        '
        'SuperTabControl1
        '
        Me.SuperTabControl1.AllowDrop = True
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel2)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControl1.FixedTabSize = New System.Drawing.Size(190, 26)
        Me.SuperTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.Size = New System.Drawing.Size(1024, 700)
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.PrivateModeLabel, Me.SettingsTab, Me.FeedbackTab})
        '
        'PrivateModeLabel
        '
        Me.PrivateModeLabel.Name = "PrivateModeLabel"
        Me.PrivateModeLabel.Text = "Private mode: no history kept"
        Me.PrivateModeLabel.Visible = False
        '
        'SettingsTab
        '
        Me.SettingsTab.AttachedControl = Me.SuperTabControlPanel2
        Me.SettingsTab.Name = "SettingsTab"
        Me.SettingsTab.Text = "Settings"
        Me.SettingsTab.Visible = False
        '
        'FeedbackTab
        '
        Me.FeedbackTab.AttachedControl = Me.SuperTabControlPanel1
        Me.FeedbackTab.Name = "FeedbackTab"
        Me.FeedbackTab.Text = "Feedback"
        Me.FeedbackTab.Visible = False
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.TabControl1)
        Me.SuperTabControlPanel2.Controls.Add(Me.Panel1)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.TabItem = Me.SettingsTab
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Button6)
        Me.Panel1.Controls.Add(Me.Button12)
        Me.Panel1.Controls.Add(Me.Button13)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(140, 673)
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.MelreRia.My.Resources.Resources.Settings_Logo_and_Icon.ToBitmap()
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(140, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.Visible = False
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(0, 45)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(140, 30)
        Me.Button3.Text = "History"
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(0, 75)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(140, 30)
        Me.Button4.Text = "Appearance"
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Location = New System.Drawing.Point(0, 105)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(140, 30)
        Me.Button5.Text = "Settings"
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Location = New System.Drawing.Point(0, 135)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(140, 30)
        Me.Button6.Text = "Bookmarks"
        '
        'Button12
        '
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Location = New System.Drawing.Point(0, 165)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(140, 30)
        Me.Button12.Text = "Add-ons"
        '
        'Button13
        '
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Location = New System.Drawing.Point(0, 215)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(140, 30)
        Me.Button13.Text = "Close settings"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel4)
        Me.TabControl1.Controls.Add(Me.TabControlPanel5)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Tabs.Add(Me.HistoryTabItem)
        Me.TabControl1.Tabs.Add(Me.AppearanceTabItem)
        Me.TabControl1.Tabs.Add(Me.SettingsTabItem)
        Me.TabControl1.Tabs.Add(Me.BookmarksTabItem)
        Me.TabControl1.Tabs.Add(Me.AddonsTabItem)
        Me.TabControl1.TabsVisible = False
        '
        'HistoryTabItem
        '
        Me.HistoryTabItem.AttachedControl = Me.TabControlPanel2
        Me.HistoryTabItem.Name = "HistoryTabItem"
        Me.HistoryTabItem.Text = "History"
        '
        'AppearanceTabItem
        '
        Me.AppearanceTabItem.AttachedControl = Me.TabControlPanel1
        Me.AppearanceTabItem.Name = "AppearanceTabItem"
        Me.AppearanceTabItem.Text = "Appearance"
        '
        'SettingsTabItem
        '
        Me.SettingsTabItem.AttachedControl = Me.TabControlPanel3
        Me.SettingsTabItem.Name = "SettingsTabItem"
        Me.SettingsTabItem.Text = "Settings"
        '
        'BookmarksTabItem
        '
        Me.BookmarksTabItem.AttachedControl = Me.TabControlPanel4
        Me.BookmarksTabItem.Name = "BookmarksTabItem"
        Me.BookmarksTabItem.Text = "Bookmarks"
        '
        'AddonsTabItem
        '
        Me.AddonsTabItem.AttachedControl = Me.TabControlPanel5
        Me.AddonsTabItem.Name = "AddonsTabItem"
        Me.AddonsTabItem.Text = "Add-ons"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.ListBox2)
        Me.TabControlPanel2.Controls.Add(Me.Label3)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(10)
        Me.TabControlPanel2.TabItem = Me.HistoryTabItem
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(864, 24)
        Me.Label3.Text = "History: the pages you visited. Double-click one to open it in a new tab."
        '
        'ListBox2
        '
        Me.ListBox2.DisplayMember = "TitleText"
        Me.ListBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox2.IntegralHeight = False
        Me.ListBox2.Name = "ListBox2"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.AutoScroll = True
        Me.TabControlPanel1.Controls.Add(Me.Label4)
        Me.TabControlPanel1.Controls.Add(Me.Panel14)
        Me.TabControlPanel1.Controls.Add(Me.Label25)
        Me.TabControlPanel1.Controls.Add(Me.TextBoxX4)
        Me.TabControlPanel1.Controls.Add(Me.ButtonX8)
        Me.TabControlPanel1.Controls.Add(Me.Label26)
        Me.TabControlPanel1.Controls.Add(Me.PanelPrev)
        Me.TabControlPanel1.Controls.Add(Me.Panel10)
        Me.TabControlPanel1.Controls.Add(Me.Label10)
        Me.TabControlPanel1.Controls.Add(Me.PanelThemeCollection)
        Me.TabControlPanel1.Controls.Add(Me.Label22)
        Me.TabControlPanel1.Controls.Add(Me.Panel5)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.TabItem = Me.AppearanceTabItem
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(20, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Background of the window (kept across starts)"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.BStyleG)
        Me.Panel14.Controls.Add(Me.BStyleI)
        Me.Panel14.Location = New System.Drawing.Point(20, 38)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(420, 56)
        '
        'BStyleG
        '
        Me.BStyleG.Checked = True
        Me.BStyleG.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.BStyleG.Location = New System.Drawing.Point(0, 2)
        Me.BStyleG.Name = "BStyleG"
        Me.BStyleG.Size = New System.Drawing.Size(400, 24)
        Me.BStyleG.Text = "Glass (no picture)"
        '
        'BStyleI
        '
        Me.BStyleI.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.BStyleI.Location = New System.Drawing.Point(0, 28)
        Me.BStyleI.Name = "BStyleI"
        Me.BStyleI.Size = New System.Drawing.Size(400, 24)
        Me.BStyleI.Text = "Image (an installed theme or your own picture)"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(20, 102)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Your own picture:"
        '
        'TextBoxX4
        '
        Me.TextBoxX4.Location = New System.Drawing.Point(20, 122)
        Me.TextBoxX4.Name = "TextBoxX4"
        Me.TextBoxX4.ReadOnly = True
        Me.TextBoxX4.Size = New System.Drawing.Size(420, 20)
        Me.TextBoxX4.WatermarkText = "No picture chosen"
        '
        'ButtonX8
        '
        Me.ButtonX8.Location = New System.Drawing.Point(450, 119)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(130, 26)
        Me.ButtonX8.Text = "Browse picture..."
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(20, 155)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Installed theme preview:"
        '
        'PanelPrev
        '
        Me.PanelPrev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelPrev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelPrev.Location = New System.Drawing.Point(20, 175)
        Me.PanelPrev.Name = "PanelPrev"
        Me.PanelPrev.Size = New System.Drawing.Size(240, 135)
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Panel10.Controls.Add(Me.Label8)
        Me.Panel10.Controls.Add(Me.LabelThemeCurrent)
        Me.Panel10.Controls.Add(Me.LabelCurrentInstallTheme)
        Me.Panel10.Location = New System.Drawing.Point(275, 175)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(565, 70)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Silver
        Me.Label8.Location = New System.Drawing.Point(8, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Installed theme in use:"
        '
        'LabelThemeCurrent
        '
        Me.LabelThemeCurrent.AutoSize = True
        Me.LabelThemeCurrent.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.LabelThemeCurrent.ForeColor = System.Drawing.Color.DimGray
        Me.LabelThemeCurrent.Location = New System.Drawing.Point(8, 26)
        Me.LabelThemeCurrent.Name = "LabelThemeCurrent"
        Me.LabelThemeCurrent.Text = "(none)"
        '
        'LabelCurrentInstallTheme
        '
        Me.LabelCurrentInstallTheme.AutoSize = True
        Me.LabelCurrentInstallTheme.ForeColor = System.Drawing.Color.Silver
        Me.LabelCurrentInstallTheme.Location = New System.Drawing.Point(8, 48)
        Me.LabelCurrentInstallTheme.Name = "LabelCurrentInstallTheme"
        Me.LabelCurrentInstallTheme.Text = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(20, 325)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Installed themes (the pictures in C:\MelreRia\Themes). Click one to use it; get more on the Add-ons page."
        '
        'PanelThemeCollection
        '
        Me.PanelThemeCollection.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelThemeCollection.Controls.Add(Me.ItemPanel2)
        Me.PanelThemeCollection.Location = New System.Drawing.Point(20, 345)
        Me.PanelThemeCollection.Name = "PanelThemeCollection"
        Me.PanelThemeCollection.Size = New System.Drawing.Size(820, 150)
        '
        'ItemPanel2
        '
        Me.ItemPanel2.AutoScroll = True
        Me.ItemPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemPanel2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Horizontal
        Me.ItemPanel2.Name = "ItemPanel2"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.Label22.Location = New System.Drawing.Point(20, 510)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Font of the selected tab (kept across starts)"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.TabFontD)
        Me.Panel5.Controls.Add(Me.TabFontC)
        Me.Panel5.Controls.Add(Me.ComboBoxEx1)
        Me.Panel5.Controls.Add(Me.Label23)
        Me.Panel5.Controls.Add(Me.IntegerInput1)
        Me.Panel5.Controls.Add(Me.Button11)
        Me.Panel5.Location = New System.Drawing.Point(20, 533)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(820, 60)
        '
        'TabFontD
        '
        Me.TabFontD.Checked = True
        Me.TabFontD.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.TabFontD.Location = New System.Drawing.Point(0, 2)
        Me.TabFontD.Name = "TabFontD"
        Me.TabFontD.Size = New System.Drawing.Size(200, 24)
        Me.TabFontD.Text = "Default font"
        '
        'TabFontC
        '
        Me.TabFontC.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.TabFontC.Location = New System.Drawing.Point(0, 30)
        Me.TabFontC.Name = "TabFontC"
        Me.TabFontC.Size = New System.Drawing.Size(110, 24)
        Me.TabFontC.Text = "Custom font:"
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.Location = New System.Drawing.Point(115, 31)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.Size = New System.Drawing.Size(220, 21)
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(345, 34)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Size:"
        '
        'IntegerInput1
        '
        Me.IntegerInput1.Location = New System.Drawing.Point(385, 31)
        Me.IntegerInput1.Maximum = New Decimal(New Integer() {72, 0, 0, 0})
        Me.IntegerInput1.Minimum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.IntegerInput1.Name = "IntegerInput1"
        Me.IntegerInput1.Size = New System.Drawing.Size(60, 20)
        Me.IntegerInput1.Value = 9
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(455, 28)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(100, 26)
        Me.Button11.Text = "Apply font"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.AutoScroll = True
        Me.TabControlPanel3.Controls.Add(Me.Panel6)
        Me.TabControlPanel3.Controls.Add(Me.Label5)
        Me.TabControlPanel3.Controls.Add(Me.SearchEngineSelect)
        Me.TabControlPanel3.Controls.Add(Me.Label11)
        Me.TabControlPanel3.Controls.Add(Me.ButtonX4)
        Me.TabControlPanel3.Controls.Add(Me.Panel20)
        Me.TabControlPanel3.Controls.Add(Me.AdvancedSettings)
        Me.TabControlPanel3.Controls.Add(Me.Panel21)
        Me.TabControlPanel3.Controls.Add(Me.Panel7)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.TabItem = Me.SettingsTabItem
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label9)
        Me.Panel6.Controls.Add(Me.StartUpURL)
        Me.Panel6.Controls.Add(Me.ButtonX2)
        Me.Panel6.Controls.Add(Me.ButtonX3)
        Me.Panel6.Location = New System.Drawing.Point(20, 15)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(840, 52)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label9.Location = New System.Drawing.Point(0, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Start page (opened in each new tab):"
        '
        'StartUpURL
        '
        Me.StartUpURL.Location = New System.Drawing.Point(0, 24)
        Me.StartUpURL.Name = "StartUpURL"
        Me.StartUpURL.Size = New System.Drawing.Size(480, 20)
        '
        'ButtonX2
        '
        Me.ButtonX2.Location = New System.Drawing.Point(490, 21)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(130, 26)
        Me.ButtonX2.Text = "Use current page"
        '
        'ButtonX3
        '
        Me.ButtonX3.Location = New System.Drawing.Point(626, 21)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(130, 26)
        Me.ButtonX3.Text = "Use default page"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Search engine:"
        '
        'SearchEngineSelect
        '
        Me.SearchEngineSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SearchEngineSelect.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2, Me.ComboItem3, Me.ComboItem5, Me.ComboItem6, Me.ComboItem7, Me.ComboItem8})
        Me.SearchEngineSelect.Location = New System.Drawing.Point(120, 79)
        Me.SearchEngineSelect.Name = "SearchEngineSelect"
        Me.SearchEngineSelect.Size = New System.Drawing.Size(200, 21)
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "Google Search"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "Yahoo Search"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "Bing Search"
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "Ask"
        '
        'ComboItem6
        '
        Me.ComboItem6.Text = "Amazon"
        '
        'ComboItem7
        '
        Me.ComboItem7.Text = "Facebook Search"
        '
        'ComboItem8
        '
        Me.ComboItem8.Text = "Twitter Search"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(350, 82)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Sites you block:"
        '
        'ButtonX4
        '
        Me.ButtonX4.Location = New System.Drawing.Point(450, 77)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(130, 26)
        Me.ButtonX4.Text = "Blocked sites..."
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.Label21)
        Me.Panel20.Controls.Add(Me.CheckBoxX2)
        Me.Panel20.Controls.Add(Me.CheckBoxX1)
        Me.Panel20.Controls.Add(Me.CheckBoxX10)
        Me.Panel20.Location = New System.Drawing.Point(20, 115)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(840, 30)
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(0, 7)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Window at start:"
        '
        'CheckBoxX2
        '
        Me.CheckBoxX2.Checked = True
        Me.CheckBoxX2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheckBoxX2.Location = New System.Drawing.Point(120, 3)
        Me.CheckBoxX2.Name = "CheckBoxX2"
        Me.CheckBoxX2.Size = New System.Drawing.Size(100, 24)
        Me.CheckBoxX2.Text = "Normal"
        '
        'CheckBoxX1
        '
        Me.CheckBoxX1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheckBoxX1.Location = New System.Drawing.Point(225, 3)
        Me.CheckBoxX1.Name = "CheckBoxX1"
        Me.CheckBoxX1.Size = New System.Drawing.Size(100, 24)
        Me.CheckBoxX1.Text = "Maximized"
        '
        'CheckBoxX10
        '
        Me.CheckBoxX10.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheckBoxX10.Location = New System.Drawing.Point(330, 3)
        Me.CheckBoxX10.Name = "CheckBoxX10"
        Me.CheckBoxX10.Size = New System.Drawing.Size(100, 24)
        Me.CheckBoxX10.Text = "Minimized"
        '
        'AdvancedSettings
        '
        Me.AdvancedSettings.Controls.Add(Me.CheckBoxX3)
        Me.AdvancedSettings.Controls.Add(Me.CheckBoxX17)
        Me.AdvancedSettings.Location = New System.Drawing.Point(20, 150)
        Me.AdvancedSettings.Name = "AdvancedSettings"
        Me.AdvancedSettings.Size = New System.Drawing.Size(840, 56)
        '
        'CheckBoxX3
        '
        Me.CheckBoxX3.Location = New System.Drawing.Point(0, 2)
        Me.CheckBoxX3.Name = "CheckBoxX3"
        Me.CheckBoxX3.Size = New System.Drawing.Size(600, 24)
        Me.CheckBoxX3.Text = "Close a tab by clicking it with the middle button or double-clicking it"
        '
        'CheckBoxX17
        '
        Me.CheckBoxX17.Location = New System.Drawing.Point(0, 28)
        Me.CheckBoxX17.Name = "CheckBoxX17"
        Me.CheckBoxX17.Size = New System.Drawing.Size(600, 24)
        Me.CheckBoxX17.Text = "Remember tabs"
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.Label27)
        Me.Panel21.Controls.Add(Me.ButtonX18)
        Me.Panel21.Controls.Add(Me.ButtonX19)
        Me.Panel21.Controls.Add(Me.ButtonX20)
        Me.Panel21.Location = New System.Drawing.Point(20, 212)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(840, 34)
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(0, 9)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "Ask before closing several tabs:"
        '
        'ButtonX18
        '
        Me.ButtonX18.Location = New System.Drawing.Point(200, 4)
        Me.ButtonX18.Name = "ButtonX18"
        Me.ButtonX18.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX18.Text = "Turn off"
        '
        'ButtonX19
        '
        Me.ButtonX19.Location = New System.Drawing.Point(306, 4)
        Me.ButtonX19.Name = "ButtonX19"
        Me.ButtonX19.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX19.Text = "Turn on"
        '
        'ButtonX20
        '
        Me.ButtonX20.Location = New System.Drawing.Point(412, 4)
        Me.ButtonX20.Name = "ButtonX20"
        Me.ButtonX20.Size = New System.Drawing.Size(130, 26)
        Me.ButtonX20.Text = "Show the question"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Controls.Add(Me.CheckBoxX5)
        Me.Panel7.Controls.Add(Me.CheckBoxX6)
        Me.Panel7.Controls.Add(Me.CheckBoxX7)
        Me.Panel7.Controls.Add(Me.CheckBoxX8)
        Me.Panel7.Controls.Add(Me.CheckBoxX9)
        Me.Panel7.Controls.Add(Me.CheckBoxX11)
        Me.Panel7.Controls.Add(Me.ButtonX7)
        Me.Panel7.Controls.Add(Me.ButtonX6)
        Me.Panel7.Location = New System.Drawing.Point(20, 256)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(840, 90)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(0, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Clear browsing data - choose what to clear:"
        '
        'CheckBoxX5
        '
        Me.CheckBoxX5.Location = New System.Drawing.Point(0, 24)
        Me.CheckBoxX5.Name = "CheckBoxX5"
        Me.CheckBoxX5.Size = New System.Drawing.Size(110, 24)
        Me.CheckBoxX5.Text = "History"
        '
        'CheckBoxX6
        '
        Me.CheckBoxX6.Location = New System.Drawing.Point(115, 24)
        Me.CheckBoxX6.Name = "CheckBoxX6"
        Me.CheckBoxX6.Size = New System.Drawing.Size(110, 24)
        Me.CheckBoxX6.Text = "Bookmarks"
        '
        'CheckBoxX7
        '
        Me.CheckBoxX7.Location = New System.Drawing.Point(230, 24)
        Me.CheckBoxX7.Name = "CheckBoxX7"
        Me.CheckBoxX7.Size = New System.Drawing.Size(110, 24)
        Me.CheckBoxX7.Text = "Cache"
        '
        'CheckBoxX8
        '
        Me.CheckBoxX8.Location = New System.Drawing.Point(345, 24)
        Me.CheckBoxX8.Name = "CheckBoxX8"
        Me.CheckBoxX8.Size = New System.Drawing.Size(110, 24)
        Me.CheckBoxX8.Text = "Cookies"
        '
        'CheckBoxX9
        '
        Me.CheckBoxX9.Location = New System.Drawing.Point(460, 24)
        Me.CheckBoxX9.Name = "CheckBoxX9"
        Me.CheckBoxX9.Size = New System.Drawing.Size(110, 24)
        Me.CheckBoxX9.Text = "Block list"
        '
        'CheckBoxX11
        '
        Me.CheckBoxX11.Location = New System.Drawing.Point(575, 24)
        Me.CheckBoxX11.Name = "CheckBoxX11"
        Me.CheckBoxX11.Size = New System.Drawing.Size(160, 24)
        Me.CheckBoxX11.Text = "Themes (on exit)"
        '
        'ButtonX7
        '
        Me.ButtonX7.Location = New System.Drawing.Point(0, 55)
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(100, 26)
        Me.ButtonX7.Text = "Select all"
        '
        'ButtonX6
        '
        Me.ButtonX6.Location = New System.Drawing.Point(106, 55)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(160, 26)
        Me.ButtonX6.Text = "Clear browsing data..."
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.ListBox3)
        Me.TabControlPanel4.Controls.Add(Me.Panel2)
        Me.TabControlPanel4.Controls.Add(Me.Label15)
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(10)
        Me.TabControlPanel4.TabItem = Me.BookmarksTabItem
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(864, 24)
        Me.Label15.Text = "Bookmarks: double-click one to open it in a new tab; right-click it to open or delete it. Add one with the star at the top right."
        '
        'ListBox3
        '
        Me.ListBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox3.IntegralHeight = False
        Me.ListBox3.Name = "ListBox3"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.INFOfavicon)
        Me.Panel2.Controls.Add(Me.INFOdocname)
        Me.Panel2.Controls.Add(Me.INFOurl)
        Me.Panel2.Controls.Add(Me.BookmarksWebBrowser)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(864, 48)
        '
        'INFOfavicon
        '
        Me.INFOfavicon.Location = New System.Drawing.Point(4, 6)
        Me.INFOfavicon.Name = "INFOfavicon"
        Me.INFOfavicon.Size = New System.Drawing.Size(16, 16)
        Me.INFOfavicon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'INFOdocname
        '
        Me.INFOdocname.AutoSize = True
        Me.INFOdocname.Location = New System.Drawing.Point(26, 6)
        Me.INFOdocname.Name = "INFOdocname"
        Me.INFOdocname.Text = ""
        '
        'INFOurl
        '
        Me.INFOurl.AutoSize = True
        Me.INFOurl.ForeColor = System.Drawing.Color.DimGray
        Me.INFOurl.Location = New System.Drawing.Point(26, 26)
        Me.INFOurl.Name = "INFOurl"
        Me.INFOurl.Text = ""
        '
        'BookmarksWebBrowser
        '
        Me.BookmarksWebBrowser.Location = New System.Drawing.Point(840, 0)
        Me.BookmarksWebBrowser.Name = "BookmarksWebBrowser"
        Me.BookmarksWebBrowser.ScriptErrorsSuppressed = True
        Me.BookmarksWebBrowser.Size = New System.Drawing.Size(20, 20)
        Me.BookmarksWebBrowser.Visible = False
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.WebBrowser1)
        Me.TabControlPanel5.Controls.Add(Me.PanelEx1)
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.TabItem = Me.AddonsTabItem
        '
        'PanelEx1
        '
        Me.PanelEx1.Controls.Add(Me.ButtonX13)
        Me.PanelEx1.Controls.Add(Me.ButtonX12)
        Me.PanelEx1.Controls.Add(Me.Button1)
        Me.PanelEx1.Controls.Add(Me.Button9)
        Me.PanelEx1.Controls.Add(Me.Label16)
        Me.PanelEx1.Controls.Add(Me.ProgressBarX1)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(884, 34)
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        '
        'ButtonX13
        '
        Me.ButtonX13.Location = New System.Drawing.Point(5, 4)
        Me.ButtonX13.Name = "ButtonX13"
        Me.ButtonX13.Size = New System.Drawing.Size(75, 26)
        Me.ButtonX13.Text = "Back"
        '
        'ButtonX12
        '
        Me.ButtonX12.Location = New System.Drawing.Point(85, 4)
        Me.ButtonX12.Name = "ButtonX12"
        Me.ButtonX12.Size = New System.Drawing.Size(75, 26)
        Me.ButtonX12.Text = "Forward"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(165, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 26)
        Me.Button1.Text = "Reload"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(245, 4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(110, 26)
        Me.Button9.Text = "Add-ons home"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(370, 10)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Theme download:"
        '
        'ProgressBarX1
        '
        Me.ProgressBarX1.Location = New System.Drawing.Point(475, 8)
        Me.ProgressBarX1.Name = "ProgressBarX1"
        Me.ProgressBarX1.Size = New System.Drawing.Size(200, 18)
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Source = New System.Uri("http://www.vendor.example", System.UriKind.Absolute)
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.Panel3)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.TabItem = Me.FeedbackTab
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.TextBoxX2)
        Me.Panel3.Controls.Add(Me.TextBoxX3)
        Me.Panel3.Controls.Add(Me.MessageFeedBack)
        Me.Panel3.Controls.Add(Me.OK_Button)
        Me.Panel3.Controls.Add(Me.ButtonX1)
        Me.Panel3.Location = New System.Drawing.Point(40, 30)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(600, 400)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(Me.Font.FontFamily, 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Send feedback"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(0, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Tell us what you think of MelreRia. Send opens the feedback page in a new tab with your message."
        '
        'TextBoxX2
        '
        Me.TextBoxX2.Location = New System.Drawing.Point(0, 62)
        Me.TextBoxX2.Name = "TextBoxX2"
        Me.TextBoxX2.Size = New System.Drawing.Size(300, 20)
        Me.TextBoxX2.WatermarkText = "Your name"
        '
        'TextBoxX3
        '
        Me.TextBoxX3.Location = New System.Drawing.Point(0, 90)
        Me.TextBoxX3.Name = "TextBoxX3"
        Me.TextBoxX3.Size = New System.Drawing.Size(300, 20)
        Me.TextBoxX3.WatermarkText = "Your e-mail address"
        '
        'MessageFeedBack
        '
        Me.MessageFeedBack.Location = New System.Drawing.Point(0, 118)
        Me.MessageFeedBack.Multiline = True
        Me.MessageFeedBack.Name = "MessageFeedBack"
        Me.MessageFeedBack.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.MessageFeedBack.Size = New System.Drawing.Size(580, 220)
        Me.MessageFeedBack.WatermarkText = "Your message"
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(0, 350)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(100, 28)
        Me.OK_Button.Text = "Send"
        '
        'ButtonX1
        '
        Me.ButtonX1.Location = New System.Drawing.Point(106, 350)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(100, 28)
        Me.ButtonX1.Text = "Cancel"
        '
        'ListBoxItem
        '
        Me.ListBoxItem.Name = "ListBoxItem"
        Me.ListBoxItem.Size = New System.Drawing.Size(300, 120)
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem6})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(0, 0)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.SetContextMenuEx(Me.SuperTabControl1, Me.ButtonItem1)
        Me.ContextMenuBar1.SetContextMenuEx(Me.ListBox3, Me.ButtonItem6)
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem2, Me.ButtonItem3, Me.ButtonItem4, Me.ButtonItem5, Me.LabelItem1, Me.ButtonItem10, Me.ButtonItem11})
        Me.ButtonItem1.Text = "Tab menu"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.Text = "New tab"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "Duplicate tab"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.Text = "New window"
        '
        'ButtonItem5
        '
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.Text = "Close tab"
        '
        'LabelItem1
        '
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.Text = "Quick access"
        '
        'ButtonItem10
        '
        Me.ButtonItem10.Name = "ButtonItem10"
        Me.ButtonItem10.Text = "Settings"
        '
        'ButtonItem11
        '
        Me.ButtonItem11.Name = "ButtonItem11"
        Me.ButtonItem11.Text = "Bookmarks"
        '
        'ButtonItem6
        '
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.ButtonItem6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem6, Me.ButtonItem7, Me.ButtonItem8, Me.ButtonItem9})
        Me.ButtonItem6.Text = "Bookmark menu"
        '
        'LabelItem6
        '
        Me.LabelItem6.Name = "LabelItem6"
        Me.LabelItem6.Text = "Bookmark"
        '
        'ButtonItem7
        '
        Me.ButtonItem7.Name = "ButtonItem7"
        Me.ButtonItem7.Text = "Open"
        '
        'ButtonItem8
        '
        Me.ButtonItem8.Name = "ButtonItem8"
        Me.ButtonItem8.Text = "Open in new tab"
        '
        'ButtonItem9
        '
        Me.ButtonItem9.Name = "ButtonItem9"
        Me.ButtonItem9.Text = "Delete"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.Filter = "Pictures|*.png;*.jpg;*.jpeg;*.bmp;*.gif|All files|*.*"
        Me.OpenFileDialog2.Title = "Choose a background picture"
        '
        'Form1
        '
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Controls.Add(Me.ThemePictureBox)
        Me.Controls.Add(Me.ContextMenuBar1)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MelreRia"
        Me.ThemePictureBox.ResumeLayout(False)
        Me.AddBookmarkPanel.ResumeLayout(False)
        Me.AddBookmarkPanel.PerformLayout()
        CType(Me.BookmarkImageStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.SuperTabControlPanel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel1.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.PanelThemeCollection.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.IntegerInput1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TabControlPanel3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.AdvancedSettings.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.TabControlPanel4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.INFOfavicon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel5.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SettingsTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents HistoryTabItem As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents AppearanceTabItem As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents SettingsTabItem As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents BookmarksTabItem As DevComponents.DotNetBar.TabItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents BookmarkImageStatus As System.Windows.Forms.PictureBox
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents FeedbackTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents MessageFeedBack As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxX2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents OK_Button As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents SearchEngineSelect As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxX8 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheckBoxX7 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheckBoxX5 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheckBoxX6 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ButtonX7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
End Class
