Partial Public Class MelreRia
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MelreRia))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.SettingsPanel = New DevComponents.DotNetBar.ExpandablePanel()
        Me.SettingsTab = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.AreonButton3 = New AreonControls.AreonButton()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.AreonButton2 = New AreonControls.AreonButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.CheckBoxX5 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckBoxX4 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.CheckBoxX3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.AreonButton1 = New AreonControls.AreonButton()
        Me.CheckBoxX2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.TextBoxX5 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.CustomizableContextMenuStrip2 = New MenuStrips.CustomizableContextMenuStrip()
        Me.AppearanceControl1 = New MenuStrips.AppearanceControl()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckBoxX1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.TextBoxX2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.WarningBox1 = New DevComponents.DotNetBar.Controls.WarningBox()
        Me.TabPreview = New DevComponents.DotNetBar.PanelEx()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TrackBar1 = New DevComponents.DotNetBar.Controls.Slider()
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.CustomizableContextMenuStrip3 = New MenuStrips.CustomizableContextMenuStrip()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlowSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoogleSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YahooSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AskSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AOLSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HotBotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BingSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LycosSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomizableMenuStrip1 = New MenuStrips.CustomizableMenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageSourceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.FindToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.SavePageAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FullScreenModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.HideBookmarksBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.WebBrowserEx2 = New Global.MelreRia.Priletix.Controls.WebBrowserEx()
        Me.CustomizableContextMenuStrip1 = New MenuStrips.CustomizableContextMenuStrip()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ForwardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.WebBrowserEx1 = New Global.MelreRia.Priletix.Controls.WebBrowserEx()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ProgressBarX1 = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.panelbookmarksin = New DevComponents.DotNetBar.ExpandablePanel()
        Me.Addbookmarkpanel = New DevComponents.DotNetBar.PanelEx()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TextBoxX4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.GlassButton10 = New AreonControls.AreonButton()
        Me.GlassButton8 = New AreonControls.AreonButton()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.GlassButton1 = New EnhancedGlassButton.GlassButton()
        Me.Removebookmarkbtn = New EnhancedGlassButton.GlassButton()
        Me.GlassButton2 = New EnhancedGlassButton.GlassButton()
        Me.Addbookmarkbtn = New EnhancedGlassButton.GlassButton()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem()
        Me.ExplorerBarGroupItem2 = New DevComponents.DotNetBar.ExplorerBarGroupItem()
        Me.ExplorerBarGroupItem1 = New DevComponents.DotNetBar.ExplorerBarGroupItem()
        Me.ExplorerBar1 = New DevComponents.DotNetBar.ExplorerBar()
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem()
        Me.PrintSettings = New DevComponents.DotNetBar.ExpandablePanel()
        Me.PicBox = New System.Windows.Forms.Panel()
        Me.ReflectionImage1 = New System.Windows.Forms.PictureBox()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.GlassButton7 = New EnhancedGlassButton.GlassButton()
        Me.GlassButton3 = New EnhancedGlassButton.GlassButton()
        Me.TextBoxX3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GlassButton5 = New EnhancedGlassButton.GlassButton()
        Me.GlassButton6 = New EnhancedGlassButton.GlassButton()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.Bookmarks = New DevComponents.DotNetBar.ExpandablePanel()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SettingsPanel.SuspendLayout()
        Me.SettingsTab.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.CustomizableContextMenuStrip2.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPreview.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CustomizableContextMenuStrip3.SuspendLayout()
        Me.CustomizableMenuStrip1.SuspendLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.CustomizableContextMenuStrip1.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelbookmarksin.SuspendLayout()
        Me.Addbookmarkpanel.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.ExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PrintSettings.SuspendLayout()
        Me.PicBox.SuspendLayout()
        CType(Me.ReflectionImage1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel34.SuspendLayout()
        Me.Bookmarks.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(999, 662)
        Me.Panel1.TabIndex = 0
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.Controls.Add(Me.SettingsPanel)
        Me.Panel8.Controls.Add(Me.WarningBox1)
        Me.Panel8.Controls.Add(Me.TabPreview)
        Me.Panel8.Controls.Add(Me.Panel3)
        Me.Panel8.Controls.Add(Me.Panel24)
        Me.Panel8.Controls.Add(Me.TabControl1)
        Me.Panel8.Controls.Add(Me.ProgressBarX1)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(999, 662)
        Me.Panel8.TabIndex = 1
        '
        'SettingsPanel
        '
        Me.SettingsPanel.CanvasColor = System.Drawing.Color.WhiteSmoke
        Me.SettingsPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.SettingsPanel.Controls.Add(Me.SettingsTab)
        Me.SettingsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SettingsPanel.ExpandButtonVisible = False
        Me.SettingsPanel.Location = New System.Drawing.Point(0, 0)
        Me.SettingsPanel.Name = "SettingsPanel"
        Me.SettingsPanel.Size = New System.Drawing.Size(999, 658)
        Me.SettingsPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.SettingsPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.SettingsPanel.Style.BackgroundImage = CType(resources.GetObject("SettingsPanel.Style.BackgroundImage"), System.Drawing.Image)
        Me.SettingsPanel.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.BottomRight
        Me.SettingsPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SettingsPanel.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.SettingsPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.SettingsPanel.Style.GradientAngle = 90
        Me.SettingsPanel.TabIndex = 20
        Me.SettingsPanel.TitleHeight = 20
        Me.SettingsPanel.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.SettingsPanel.TitleStyle.BackColor1.Color = System.Drawing.Color.White
        Me.SettingsPanel.TitleStyle.BackColor2.Color = System.Drawing.Color.WhiteSmoke
        Me.SettingsPanel.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Center
        Me.SettingsPanel.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.Shadow
        Me.SettingsPanel.TitleStyle.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.SettingsPanel.TitleStyle.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsPanel.TitleStyle.ForeColor.Color = System.Drawing.Color.Gray
        Me.SettingsPanel.TitleStyle.GradientAngle = 90
        Me.SettingsPanel.TitleText = "   "
        Me.SettingsPanel.Visible = False
        '
        'SettingsTab
        '
        Me.SettingsTab.Controls.Add(Me.Panel16)
        Me.SettingsTab.Controls.Add(Me.Label9)
        Me.SettingsTab.Controls.Add(Me.Panel21)
        Me.SettingsTab.Controls.Add(Me.Label3)
        Me.SettingsTab.Controls.Add(Me.Panel20)
        Me.SettingsTab.Controls.Add(Me.Label2)
        Me.SettingsTab.Controls.Add(Me.Panel2)
        Me.SettingsTab.Controls.Add(Me.Panel12)
        Me.SettingsTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SettingsTab.Location = New System.Drawing.Point(0, 20)
        Me.SettingsTab.Name = "SettingsTab"
        Me.SettingsTab.Size = New System.Drawing.Size(999, 638)
        Me.SettingsTab.TabIndex = 3
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Panel18)
        Me.Panel16.Controls.Add(Me.AreonButton2)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel16.Location = New System.Drawing.Point(0, 407)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(999, 203)
        Me.Panel16.TabIndex = 30
        '
        'Panel18
        '
        Me.Panel18.BackgroundImage = CType(resources.GetObject("Panel18.BackgroundImage"), System.Drawing.Image)
        Me.Panel18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel18.Controls.Add(Me.Panel6)
        Me.Panel18.Controls.Add(Me.AreonButton3)
        Me.Panel18.Controls.Add(Me.ButtonX3)
        Me.Panel18.Location = New System.Drawing.Point(23, 10)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(745, 143)
        Me.Panel18.TabIndex = 28
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.ListBox2)
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Location = New System.Drawing.Point(12, 18)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(687, 86)
        Me.Panel6.TabIndex = 31
        '
        'ListBox2
        '
        Me.ListBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox2.ForeColor = System.Drawing.Color.DimGray
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 16
        Me.ListBox2.Location = New System.Drawing.Point(0, 20)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(685, 64)
        Me.ListBox2.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(685, 20)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "History"
        '
        'AreonButton3
        '
        Me.AreonButton3.BackColor = System.Drawing.Color.Transparent
        Me.AreonButton3.BackgroundImage = CType(resources.GetObject("AreonButton3.BackgroundImage"), System.Drawing.Image)
        Me.AreonButton3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AreonButton3.DownImage = CType(resources.GetObject("AreonButton3.DownImage"), System.Drawing.Image)
        Me.AreonButton3.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.AreonButton3.FlatAppearance.BorderSize = 0
        Me.AreonButton3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.AreonButton3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.AreonButton3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AreonButton3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AreonButton3.ForeColor = System.Drawing.Color.DimGray
        Me.AreonButton3.Location = New System.Drawing.Point(609, 109)
        Me.AreonButton3.Name = "AreonButton3"
        Me.AreonButton3.OverImage = CType(resources.GetObject("AreonButton3.OverImage"), System.Drawing.Image)
        Me.AreonButton3.Size = New System.Drawing.Size(89, 26)
        Me.AreonButton3.TabIndex = 30
        Me.AreonButton3.Text = "Block List"
        Me.AreonButton3.UpImage = CType(resources.GetObject("AreonButton3.UpImage"), System.Drawing.Image)
        Me.AreonButton3.UseVisualStyleBackColor = False
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.ForeColor = System.Drawing.Color.DimGray
        Me.ButtonX3.Location = New System.Drawing.Point(718, 5)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX3.Size = New System.Drawing.Size(24, 23)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.SuperTooltip1.SetSuperTooltip(Me.ButtonX3, New DevComponents.DotNetBar.SuperTooltipInfo("Help :: History / Privacy", "", "This is a list of all the webpages you have visited in the last session." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The button on the " & _
                    "right allows you to block URLs and keywords. This feature is great for families " & _
                    "with children.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.ButtonX3.TabIndex = 29
        Me.ButtonX3.Text = "?"
        '
        'AreonButton2
        '
        Me.AreonButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AreonButton2.BackColor = System.Drawing.Color.Transparent
        Me.AreonButton2.BackgroundImage = CType(resources.GetObject("AreonButton2.BackgroundImage"), System.Drawing.Image)
        Me.AreonButton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AreonButton2.DownImage = CType(resources.GetObject("AreonButton2.DownImage"), System.Drawing.Image)
        Me.AreonButton2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.AreonButton2.FlatAppearance.BorderSize = 0
        Me.AreonButton2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.AreonButton2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.AreonButton2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AreonButton2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AreonButton2.ForeColor = System.Drawing.Color.DimGray
        Me.AreonButton2.Location = New System.Drawing.Point(665, 170)
        Me.AreonButton2.Name = "AreonButton2"
        Me.AreonButton2.OverImage = CType(resources.GetObject("AreonButton2.OverImage"), System.Drawing.Image)
        Me.AreonButton2.Size = New System.Drawing.Size(103, 30)
        Me.AreonButton2.TabIndex = 27
        Me.AreonButton2.Text = "Exit Settings"
        Me.AreonButton2.UpImage = CType(resources.GetObject("AreonButton2.UpImage"), System.Drawing.Image)
        Me.AreonButton2.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(0, 386)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(999, 21)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "    History / Privacy"
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.Panel22)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel21.Location = New System.Drawing.Point(0, 291)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(999, 95)
        Me.Panel21.TabIndex = 14
        '
        'Panel22
        '
        Me.Panel22.BackgroundImage = CType(resources.GetObject("Panel22.BackgroundImage"), System.Drawing.Image)
        Me.Panel22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel22.Controls.Add(Me.CheckBoxX5)
        Me.Panel22.Controls.Add(Me.CheckBoxX4)
        Me.Panel22.Controls.Add(Me.ButtonX2)
        Me.Panel22.Controls.Add(Me.CheckBoxX3)
        Me.Panel22.Controls.Add(Me.AreonButton1)
        Me.Panel22.Controls.Add(Me.CheckBoxX2)
        Me.Panel22.Location = New System.Drawing.Point(23, 10)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(745, 75)
        Me.Panel22.TabIndex = 27
        '
        'CheckBoxX5
        '
        Me.CheckBoxX5.BackgroundStyle.Class = ""
        Me.CheckBoxX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX5.CheckBoxImageChecked = Global.MelreRia.My.Resources.Resources.check_box_checked
        Me.CheckBoxX5.CheckBoxImageIndeterminate = Global.MelreRia.My.Resources.Resources.check_box_indeterminate
        Me.CheckBoxX5.CheckBoxImageUnChecked = Global.MelreRia.My.Resources.Resources.check_box_unchecked
        Me.CheckBoxX5.Checked = True
        Me.CheckBoxX5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxX5.CheckValue = "Y"
        Me.CheckBoxX5.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxX5.Location = New System.Drawing.Point(438, 8)
        Me.CheckBoxX5.Name = "CheckBoxX5"
        Me.CheckBoxX5.Size = New System.Drawing.Size(155, 28)
        Me.CheckBoxX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.CheckBoxX5.TabIndex = 22
        Me.CheckBoxX5.Text = "Delete Cookies"
        Me.CheckBoxX5.TextColor = System.Drawing.Color.DimGray
        '
        'CheckBoxX4
        '
        Me.CheckBoxX4.BackgroundStyle.Class = ""
        Me.CheckBoxX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX4.CheckBoxImageChecked = Global.MelreRia.My.Resources.Resources.check_box_checked
        Me.CheckBoxX4.CheckBoxImageIndeterminate = Global.MelreRia.My.Resources.Resources.check_box_indeterminate
        Me.CheckBoxX4.CheckBoxImageUnChecked = Global.MelreRia.My.Resources.Resources.check_box_unchecked
        Me.CheckBoxX4.Checked = True
        Me.CheckBoxX4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxX4.CheckValue = "Y"
        Me.CheckBoxX4.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxX4.Location = New System.Drawing.Point(301, 8)
        Me.CheckBoxX4.Name = "CheckBoxX4"
        Me.CheckBoxX4.Size = New System.Drawing.Size(155, 28)
        Me.CheckBoxX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.CheckBoxX4.TabIndex = 21
        Me.CheckBoxX4.Text = "Empty Cache"
        Me.CheckBoxX4.TextColor = System.Drawing.Color.DimGray
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.ForeColor = System.Drawing.Color.DimGray
        Me.ButtonX2.Location = New System.Drawing.Point(718, 6)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX2.Size = New System.Drawing.Size(24, 23)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.SuperTooltip1.SetSuperTooltip(Me.ButtonX2, New DevComponents.DotNetBar.SuperTooltipInfo("Help :: Clearing Browsing Data", "", "Tick the box/es of which data you would like to have removed or cleared.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.ButtonX2.TabIndex = 28
        Me.ButtonX2.Text = "?"
        '
        'CheckBoxX3
        '
        Me.CheckBoxX3.BackgroundStyle.Class = ""
        Me.CheckBoxX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX3.CheckBoxImageChecked = Global.MelreRia.My.Resources.Resources.check_box_checked
        Me.CheckBoxX3.CheckBoxImageIndeterminate = Global.MelreRia.My.Resources.Resources.check_box_indeterminate
        Me.CheckBoxX3.CheckBoxImageUnChecked = Global.MelreRia.My.Resources.Resources.check_box_unchecked
        Me.CheckBoxX3.Checked = True
        Me.CheckBoxX3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxX3.CheckValue = "Y"
        Me.CheckBoxX3.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxX3.Location = New System.Drawing.Point(140, 8)
        Me.CheckBoxX3.Name = "CheckBoxX3"
        Me.CheckBoxX3.Size = New System.Drawing.Size(155, 28)
        Me.CheckBoxX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.CheckBoxX3.TabIndex = 27
        Me.CheckBoxX3.Text = "Clear Bookmarks"
        Me.CheckBoxX3.TextColor = System.Drawing.Color.DimGray
        '
        'AreonButton1
        '
        Me.AreonButton1.BackColor = System.Drawing.Color.Transparent
        Me.AreonButton1.BackgroundImage = CType(resources.GetObject("AreonButton1.BackgroundImage"), System.Drawing.Image)
        Me.AreonButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AreonButton1.DownImage = CType(resources.GetObject("AreonButton1.DownImage"), System.Drawing.Image)
        Me.AreonButton1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.AreonButton1.FlatAppearance.BorderSize = 0
        Me.AreonButton1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.AreonButton1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.AreonButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AreonButton1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AreonButton1.ForeColor = System.Drawing.Color.DimGray
        Me.AreonButton1.Location = New System.Drawing.Point(615, 42)
        Me.AreonButton1.Name = "AreonButton1"
        Me.AreonButton1.OverImage = CType(resources.GetObject("AreonButton1.OverImage"), System.Drawing.Image)
        Me.AreonButton1.Size = New System.Drawing.Size(84, 26)
        Me.AreonButton1.TabIndex = 26
        Me.AreonButton1.Text = "Clear"
        Me.AreonButton1.UpImage = CType(resources.GetObject("AreonButton1.UpImage"), System.Drawing.Image)
        Me.AreonButton1.UseVisualStyleBackColor = False
        '
        'CheckBoxX2
        '
        Me.CheckBoxX2.BackgroundStyle.Class = ""
        Me.CheckBoxX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX2.CheckBoxImageChecked = Global.MelreRia.My.Resources.Resources.check_box_checked
        Me.CheckBoxX2.CheckBoxImageIndeterminate = Global.MelreRia.My.Resources.Resources.check_box_indeterminate
        Me.CheckBoxX2.CheckBoxImageUnChecked = Global.MelreRia.My.Resources.Resources.check_box_unchecked
        Me.CheckBoxX2.Checked = True
        Me.CheckBoxX2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxX2.CheckValue = "Y"
        Me.CheckBoxX2.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxX2.Location = New System.Drawing.Point(12, 8)
        Me.CheckBoxX2.Name = "CheckBoxX2"
        Me.CheckBoxX2.Size = New System.Drawing.Size(155, 28)
        Me.CheckBoxX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.CheckBoxX2.TabIndex = 19
        Me.CheckBoxX2.Text = "Clear History"
        Me.CheckBoxX2.TextColor = System.Drawing.Color.DimGray
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(0, 270)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(999, 21)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "    Clear Browsing Data"
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.Panel23)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel20.Location = New System.Drawing.Point(0, 123)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(999, 147)
        Me.Panel20.TabIndex = 12
        '
        'Panel23
        '
        Me.Panel23.BackgroundImage = CType(resources.GetObject("Panel23.BackgroundImage"), System.Drawing.Image)
        Me.Panel23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel23.Controls.Add(Me.ButtonX1)
        Me.Panel23.Controls.Add(Me.TextBoxX5)
        Me.Panel23.Controls.Add(Me.CheckBoxX1)
        Me.Panel23.Controls.Add(Me.TextBoxX2)
        Me.Panel23.Location = New System.Drawing.Point(22, 3)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(746, 128)
        Me.Panel23.TabIndex = 2
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.ForeColor = System.Drawing.Color.DimGray
        Me.ButtonX1.Location = New System.Drawing.Point(719, 6)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.ButtonX1.Size = New System.Drawing.Size(24, 23)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.SuperTooltip1.SetSuperTooltip(Me.ButtonX1, New DevComponents.DotNetBar.SuperTooltipInfo("Help :: Homepage / New Tab", "", resources.GetString("ButtonX1.SuperTooltip"), Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.ButtonX1.TabIndex = 12
        Me.ButtonX1.Text = "?"
        '
        'TextBoxX5
        '
        Me.TextBoxX5.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TextBoxX5.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.AllUrl
        Me.TextBoxX5.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX5.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.TextBoxX5.Border.Class = "TextBoxBorder"
        Me.TextBoxX5.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX5.Border.CornerTypeBottomLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX5.Border.CornerTypeBottomRight = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX5.ContextMenuStrip = Me.CustomizableContextMenuStrip2
        Me.TextBoxX5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBoxX5.Location = New System.Drawing.Point(13, 54)
        Me.TextBoxX5.Name = "TextBoxX5"
        Me.TextBoxX5.Size = New System.Drawing.Size(687, 26)
        Me.TextBoxX5.TabIndex = 2
        Me.TextBoxX5.Text = "about:blank"
        Me.TextBoxX5.WatermarkFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX5.WatermarkText = "Enter URL for NewTab ..."
        '
        'CustomizableContextMenuStrip2
        '
        Me.CustomizableContextMenuStrip2.Appearance = Me.AppearanceControl1
        Me.CustomizableContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripSeparator3, Me.ToolStripMenuItem12, Me.ToolStripMenuItem13, Me.ToolStripMenuItem14, Me.ToolStripSeparator8, Me.ToolStripMenuItem15, Me.ToolStripMenuItem16})
        Me.CustomizableContextMenuStrip2.Name = "CustomizableContextMenuStrip1"
        Me.CustomizableContextMenuStrip2.Size = New System.Drawing.Size(123, 163)
        '
        'AppearanceControl1
        '
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.Background = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.BorderHighlight = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.GradientBegin = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.GradientEnd = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.GradientMiddle = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.Highlight = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.intBackground = -1
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.intBorderHighlight = -1
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.intGradientBegin = -1
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.intGradientEnd = -1
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.intGradientMiddle = -1
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.intHighlight = -1
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.intPressedBackground = -1
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.intSelectedBackground = -1
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.PressedBackground = System.Drawing.Color.White
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.SelectedBackground = System.Drawing.Color.White
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.PressedAppearance.Border = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.PressedAppearance.BorderHighlight = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.PressedAppearance.GradientBegin = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.PressedAppearance.GradientEnd = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.PressedAppearance.GradientMiddle = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.PressedAppearance.Highlight = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.PressedAppearance.intBorder = -1
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.PressedAppearance.intBorderHighlight = -1
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.PressedAppearance.intGradientBegin = -1
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.PressedAppearance.intGradientEnd = -1
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.PressedAppearance.intGradientMiddle = -1
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.PressedAppearance.intHighlight = -1
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.SelectedAppearance.Border = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.SelectedAppearance.BorderHighlight = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.SelectedAppearance.GradientBegin = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.SelectedAppearance.GradientEnd = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.SelectedAppearance.GradientMiddle = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.SelectedAppearance.Highlight = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.SelectedAppearance.intBorder = -1
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.SelectedAppearance.intBorderHighlight = -1
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.SelectedAppearance.intGradientBegin = -1
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.SelectedAppearance.intGradientEnd = -1
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.SelectedAppearance.intGradientMiddle = -1
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.SelectedAppearance.intHighlight = -1
        Me.AppearanceControl1.CustomAppearance.GripAppearance.Dark = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.GripAppearance.intDark = -1
        Me.AppearanceControl1.CustomAppearance.GripAppearance.intLight = -1
        Me.AppearanceControl1.CustomAppearance.GripAppearance.Light = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ImageMarginAppearance.Normal.GradientBegin = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ImageMarginAppearance.Normal.GradientEnd = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ImageMarginAppearance.Normal.GradientMiddle = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ImageMarginAppearance.Normal.intGradientBegin = -1
        Me.AppearanceControl1.CustomAppearance.ImageMarginAppearance.Normal.intGradientEnd = -1
        Me.AppearanceControl1.CustomAppearance.ImageMarginAppearance.Normal.intGradientMiddle = -1
        Me.AppearanceControl1.CustomAppearance.ImageMarginAppearance.Revealed.GradientBegin = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ImageMarginAppearance.Revealed.GradientEnd = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ImageMarginAppearance.Revealed.GradientMiddle = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ImageMarginAppearance.Revealed.intGradientBegin = -1
        Me.AppearanceControl1.CustomAppearance.ImageMarginAppearance.Revealed.intGradientEnd = -1
        Me.AppearanceControl1.CustomAppearance.ImageMarginAppearance.Revealed.intGradientMiddle = -1
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.Border = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.intBorder = 16777215
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.intPressedGradientBegin = 16777215
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.intPressedGradientEnd = 16777215
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.intPressedGradientMiddle = 16777215
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.intSelected = 16777215
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.intSelectedGradientBegin = 16777215
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.intSelectedGradientEnd = 16777215
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.PressedGradientBegin = System.Drawing.Color.Transparent
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.PressedGradientEnd = System.Drawing.Color.Transparent
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.PressedGradientMiddle = System.Drawing.Color.Transparent
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.Selected = System.Drawing.Color.Transparent
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.SelectedGradientBegin = System.Drawing.Color.Transparent
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.SelectedGradientEnd = System.Drawing.Color.Transparent
        Me.AppearanceControl1.CustomAppearance.MenuStripAppearance.Border = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.MenuStripAppearance.GradientBegin = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.MenuStripAppearance.GradientEnd = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.MenuStripAppearance.intBorder = -2039584
        Me.AppearanceControl1.CustomAppearance.MenuStripAppearance.intGradientBegin = -1
        Me.AppearanceControl1.CustomAppearance.MenuStripAppearance.intGradientEnd = -1
        Me.AppearanceControl1.CustomAppearance.OverflowButtonAppearance.GradientBegin = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.OverflowButtonAppearance.GradientEnd = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.OverflowButtonAppearance.GradientMiddle = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.OverflowButtonAppearance.intGradientBegin = -1
        Me.AppearanceControl1.CustomAppearance.OverflowButtonAppearance.intGradientEnd = -1
        Me.AppearanceControl1.CustomAppearance.OverflowButtonAppearance.intGradientMiddle = -1
        Me.AppearanceControl1.CustomAppearance.RaftingContainerAppearance.GradientBegin = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.RaftingContainerAppearance.GradientEnd = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.RaftingContainerAppearance.intGradientBegin = -1
        Me.AppearanceControl1.CustomAppearance.RaftingContainerAppearance.intGradientEnd = -1
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()

    End Sub

End Class
