Partial Public Class DesignModeFRM
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Animation1 As AnimatorNS.Animation = New AnimatorNS.Animation()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DesignModeFRM))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TabControl3 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel9 = New DevComponents.DotNetBar.TabControlPanel()
        Me.FastColoredTextBox1 = New FastColoredTextBoxNS.FastColoredTextBox()
        Me.TabSourceIT = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel10 = New DevComponents.DotNetBar.TabControlPanel()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.TabDesignIT = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.ItemPanel2 = New DevComponents.DotNetBar.ItemPanel()
        Me.LabelItem3 = New DevComponents.DotNetBar.LabelItem()
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem15 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem19 = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem4 = New DevComponents.DotNetBar.LabelItem()
        Me.ItemContainer3 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem9 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem5 = New DevComponents.DotNetBar.LabelItem()
        Me.ItemContainer4 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem11 = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem6 = New DevComponents.DotNetBar.LabelItem()
        Me.ItemContainer5 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem12 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem13 = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem7 = New DevComponents.DotNetBar.LabelItem()
        Me.ItemContainer6 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem14 = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem8 = New DevComponents.DotNetBar.LabelItem()
        Me.ItemContainer7 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem16 = New DevComponents.DotNetBar.ButtonItem()
        Me.ColorPickerDropDown1 = New DevComponents.DotNetBar.ColorPickerDropDown()
        Me.LabelItem9 = New DevComponents.DotNetBar.LabelItem()
        Me.ItemContainer9 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem20 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem21 = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem10 = New DevComponents.DotNetBar.LabelItem()
        Me.ItemContainer8 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem17 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem18 = New DevComponents.DotNetBar.ButtonItem()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnGo = New System.Windows.Forms.ToolStripSplitButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxX11 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.ColorPickerButton1 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.AATabItemTITLE = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.TextBoxX5 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxX4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxX3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.AATabItemIMAGE = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TextBoxX10 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.ColorPickerButton3 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBoxX9 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.AATabItemLINKTXT = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.TextBoxX6 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBoxX7 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBoxX8 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.AATabItemVIDEO = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.ColorPickerButton2 = New DevComponents.DotNetBar.ColorPickerButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxX2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.AATabItemTEXT = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.ItemPanel1 = New DevComponents.DotNetBar.ItemPanel()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Animator1 = New AnimatorNS.Animator(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl3.SuspendLayout()
        Me.TabControlPanel9.SuspendLayout()
        CType(Me.FastColoredTextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel10.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        Me.TabControlPanel8.SuspendLayout()
        Me.TabControlPanel7.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Animator1.SetDecoration(Me.Panel1, AnimatorNS.DecorationType.None)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("Open Sans", 8.25!)
        Me.Panel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1089, 594)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.TabControl3)
        Me.Animator1.SetDecoration(Me.Panel3, AnimatorNS.DecorationType.None)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(290, 33)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(799, 561)
        Me.Panel3.TabIndex = 6
        '
        'TabControl3
        '
        Me.TabControl3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl3.AntiAlias = True
        Me.TabControl3.BackColor = System.Drawing.Color.Transparent
        Me.TabControl3.CanReorderTabs = True
        Me.TabControl3.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl3.ColorScheme.TabBorder = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabControl3.ColorScheme.TabItemBackground = System.Drawing.Color.White
        Me.TabControl3.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 1.0!)})
        Me.TabControl3.ColorScheme.TabItemBorder = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabControl3.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 1.0!)})
        Me.TabControl3.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 1.0!)})
        Me.TabControl3.ColorScheme.TabItemSelectedBorder = System.Drawing.Color.Silver
        Me.TabControl3.ColorScheme.TabItemSelectedText = System.Drawing.Color.Black
        Me.TabControl3.ColorScheme.TabItemSeparator = System.Drawing.Color.Transparent
        Me.TabControl3.ColorScheme.TabItemText = System.Drawing.Color.Gray
        Me.TabControl3.ColorScheme.TabPanelBackground = System.Drawing.Color.White
        Me.TabControl3.ColorScheme.TabPanelBorder = System.Drawing.Color.Silver
        Me.TabControl3.Controls.Add(Me.TabControlPanel9)
        Me.TabControl3.Controls.Add(Me.TabControlPanel10)
        Me.Animator1.SetDecoration(Me.TabControl3, AnimatorNS.DecorationType.None)
        Me.TabControl3.FixedTabSize = New System.Drawing.Size(85, 25)
        Me.TabControl3.ForeColor = System.Drawing.Color.Black
        Me.TabControl3.KeyboardNavigationEnabled = False
        Me.TabControl3.Location = New System.Drawing.Point(-1, 0)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedTabFont = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl3.SelectedTabIndex = 0
        Me.TabControl3.ShowFocusRectangle = False
        Me.TabControl3.Size = New System.Drawing.Size(800, 567)
        Me.TabControl3.Style = DevComponents.DotNetBar.eTabStripStyle.Metro
        Me.TabControl3.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Bottom
        Me.TabControl3.TabIndex = 19
        Me.TabControl3.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl3.Tabs.Add(Me.TabSourceIT)
        Me.TabControl3.Tabs.Add(Me.TabDesignIT)
        Me.TabControl3.Text = "TabControl3"
        '
        'TabControlPanel9
        '
        Me.TabControlPanel9.CanvasColor = System.Drawing.Color.WhiteSmoke
        Me.TabControlPanel9.Controls.Add(Me.FastColoredTextBox1)
        Me.Animator1.SetDecoration(Me.TabControlPanel9, AnimatorNS.DecorationType.None)
        Me.TabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel9.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel9.Name = "TabControlPanel9"
        Me.TabControlPanel9.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel9.Size = New System.Drawing.Size(800, 537)
        Me.TabControlPanel9.Style.BackColor1.Color = System.Drawing.Color.White
        Me.TabControlPanel9.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel9.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.TabControlPanel9.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Top), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel9.Style.GradientAngle = -90
        Me.TabControlPanel9.TabIndex = 5
        Me.TabControlPanel9.TabItem = Me.TabSourceIT
        '
        'FastColoredTextBox1
        '
        Me.FastColoredTextBox1.AllowSeveralTextStyleDrawing = True
        Me.FastColoredTextBox1.AutoScrollMinSize = New System.Drawing.Size(27, 14)
        Me.FastColoredTextBox1.BackBrush = Nothing
        Me.FastColoredTextBox1.BookmarkColor = System.Drawing.Color.DodgerBlue
        Me.FastColoredTextBox1.CharHeight = 14
        Me.FastColoredTextBox1.CharWidth = 8
        Me.FastColoredTextBox1.CommentPrefix = Nothing
        Me.FastColoredTextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Animator1.SetDecoration(Me.FastColoredTextBox1, AnimatorNS.DecorationType.None)
        Me.FastColoredTextBox1.DelayedEventsInterval = 1
        Me.FastColoredTextBox1.DelayedTextChangedInterval = 1
        Me.FastColoredTextBox1.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.FastColoredTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FastColoredTextBox1.FoldingIndicatorColor = System.Drawing.Color.DodgerBlue
        Me.FastColoredTextBox1.IsReplaceMode = False
        Me.FastColoredTextBox1.Language = FastColoredTextBoxNS.Language.HTML
        Me.FastColoredTextBox1.LeftBracket = Global.Microsoft.VisualBasic.ChrW(60)
        Me.FastColoredTextBox1.LeftBracket2 = Global.Microsoft.VisualBasic.ChrW(40)
        Me.FastColoredTextBox1.LineNumberColor = System.Drawing.Color.Silver
        Me.FastColoredTextBox1.Location = New System.Drawing.Point(1, 1)
        Me.FastColoredTextBox1.Name = "FastColoredTextBox1"
        Me.FastColoredTextBox1.Paddings = New System.Windows.Forms.Padding(0)
        Me.FastColoredTextBox1.RightBracket = Global.Microsoft.VisualBasic.ChrW(62)
        Me.FastColoredTextBox1.RightBracket2 = Global.Microsoft.VisualBasic.ChrW(41)
        Me.FastColoredTextBox1.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FastColoredTextBox1.ServiceLinesColor = System.Drawing.Color.WhiteSmoke
        Me.FastColoredTextBox1.ShowFoldingLines = True
        Me.FastColoredTextBox1.Size = New System.Drawing.Size(798, 535)
        Me.FastColoredTextBox1.TabIndex = 15
        Me.FastColoredTextBox1.TextAreaBorderColor = System.Drawing.Color.Transparent
        Me.FastColoredTextBox1.Zoom = 100
        '
        'TabSourceIT
        '
        Me.TabSourceIT.AttachedControl = Me.TabControlPanel9
        Me.TabSourceIT.Name = "TabSourceIT"
        Me.TabSourceIT.Text = "Source"
        '
        'TabControlPanel10
        '
        Me.TabControlPanel10.Controls.Add(Me.WebBrowser1)
        Me.TabControlPanel10.Controls.Add(Me.PanelEx2)
        Me.Animator1.SetDecoration(Me.TabControlPanel10, AnimatorNS.DecorationType.None)
        Me.TabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel10.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel10.Name = "TabControlPanel10"
        Me.TabControlPanel10.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel10.Size = New System.Drawing.Size(800, 537)
        Me.TabControlPanel10.Style.BackColor1.Color = System.Drawing.Color.White
        Me.TabControlPanel10.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel10.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.TabControlPanel10.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Top), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel10.Style.GradientAngle = -90
        Me.TabControlPanel10.TabIndex = 4
        Me.TabControlPanel10.TabItem = Me.TabDesignIT
        '
        'WebBrowser1
        '
        Me.Animator1.SetDecoration(Me.WebBrowser1, AnimatorNS.DecorationType.None)
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(1, 43)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(798, 493)
        Me.WebBrowser1.TabIndex = 0
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.PanelEx3)
        Me.PanelEx2.Controls.Add(Me.Button19)
        Me.PanelEx2.Controls.Add(Me.Button20)
        Me.PanelEx2.Controls.Add(Me.Button21)
        Me.Animator1.SetDecoration(Me.PanelEx2, AnimatorNS.DecorationType.None)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(798, 42)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelEx2.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 9
        '
        'PanelEx3
        '
        Me.PanelEx3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.PictureBox1)
        Me.PanelEx3.Controls.Add(Me.Label29)
        Me.PanelEx3.Controls.Add(Me.PictureBox2)
        Me.Animator1.SetDecoration(Me.PanelEx3, AnimatorNS.DecorationType.None)
        Me.PanelEx3.Location = New System.Drawing.Point(149, 9)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(643, 24)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 10
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Animator1.SetDecoration(Me.PictureBox1, AnimatorNS.DecorationType.None)
        Me.PictureBox1.Location = New System.Drawing.Point(4, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Label29
        '
        Me.Label29.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoEllipsis = True
        Me.Label29.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Label29, AnimatorNS.DecorationType.None)
        Me.Label29.Font = New System.Drawing.Font("Open Sans", 9.0!)
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(30, 1)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(610, 22)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "Page Title"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Animator1.SetDecoration(Me.PictureBox2, AnimatorNS.DecorationType.None)
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Button19, AnimatorNS.DecorationType.None)
        Me.Button19.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button19.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button19.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Image = CType(resources.GetObject("Button19.Image"), System.Drawing.Image)
        Me.Button19.Location = New System.Drawing.Point(95, 1)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(47, 40)
        Me.Button19.TabIndex = 6
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Button20, AnimatorNS.DecorationType.None)
        Me.Button20.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button20.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button20.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Image = CType(resources.GetObject("Button20.Image"), System.Drawing.Image)
        Me.Button20.Location = New System.Drawing.Point(48, 1)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(47, 40)
        Me.Button20.TabIndex = 4
        Me.Button20.UseVisualStyleBackColor = False
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Button21, AnimatorNS.DecorationType.None)
        Me.Button21.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button21.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button21.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button21.Image = CType(resources.GetObject("Button21.Image"), System.Drawing.Image)
        Me.Button21.Location = New System.Drawing.Point(1, 1)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(47, 40)
        Me.Button21.TabIndex = 5
        Me.Button21.UseVisualStyleBackColor = False
        '
        'TabDesignIT
        '
        Me.TabDesignIT.AttachedControl = Me.TabControlPanel10
        Me.TabDesignIT.Name = "TabDesignIT"
        Me.TabDesignIT.Text = "Design"
        '
        'TabControl1
        '
        Me.TabControl1.AntiAlias = True
        Me.TabControl1.BackColor = System.Drawing.Color.Transparent
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl1.ColorScheme.TabBorder = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabControl1.ColorScheme.TabItemBackground = System.Drawing.Color.White
        Me.TabControl1.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 1.0!)})
        Me.TabControl1.ColorScheme.TabItemBorder = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabControl1.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 1.0!)})
        Me.TabControl1.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 1.0!)})
        Me.TabControl1.ColorScheme.TabItemSelectedBorder = System.Drawing.Color.Silver
        Me.TabControl1.ColorScheme.TabItemSelectedText = System.Drawing.Color.Black
        Me.TabControl1.ColorScheme.TabItemSeparator = System.Drawing.Color.Transparent
        Me.TabControl1.ColorScheme.TabItemText = System.Drawing.Color.Gray
        Me.TabControl1.ColorScheme.TabPanelBackground = System.Drawing.Color.White
        Me.TabControl1.ColorScheme.TabPanelBorder = System.Drawing.Color.Silver
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.Animator1.SetDecoration(Me.TabControl1, AnimatorNS.DecorationType.None)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TabControl1.FixedTabSize = New System.Drawing.Size(75, 22)
        Me.TabControl1.ForeColor = System.Drawing.Color.Black
        Me.TabControl1.Location = New System.Drawing.Point(0, 33)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.ShowFocusRectangle = False
        Me.TabControl1.Size = New System.Drawing.Size(290, 561)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Metro
        Me.TabControl1.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Left
        Me.TabControl1.TabIndex = 7
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.ItemPanel2)
        Me.Animator1.SetDecoration(Me.TabControlPanel2, AnimatorNS.DecorationType.None)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(27, 0)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(263, 561)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.TabIndex = 5
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'ItemPanel2
        '
        Me.ItemPanel2.AutoScroll = True
        Me.ItemPanel2.BackColor = System.Drawing.Color.White
        Me.ItemPanel2.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ItemPanel2.BackgroundStyle.Class = "ItemPanel"
        Me.ItemPanel2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemPanel2.ContainerControlProcessDialogKey = True
        Me.Animator1.SetDecoration(Me.ItemPanel2, AnimatorNS.DecorationType.None)
        Me.ItemPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemPanel2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem3, Me.ItemContainer2, Me.LabelItem4, Me.ItemContainer3, Me.LabelItem5, Me.ItemContainer4, Me.LabelItem6, Me.ItemContainer5, Me.LabelItem7, Me.ItemContainer6, Me.LabelItem8, Me.ItemContainer7, Me.LabelItem9, Me.ItemContainer9, Me.LabelItem10, Me.ItemContainer8})
        Me.ItemPanel2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemPanel2.Location = New System.Drawing.Point(1, 1)
        Me.ItemPanel2.Name = "ItemPanel2"
        Me.ItemPanel2.Size = New System.Drawing.Size(261, 559)
        Me.ItemPanel2.TabIndex = 1
        Me.ItemPanel2.Text = "ItemPanel2"
        '
        'LabelItem3
        '
        Me.LabelItem3.BackColor = System.Drawing.Color.DodgerBlue
        Me.LabelItem3.Font = New System.Drawing.Font("Open Sans", 8.0!)
        Me.LabelItem3.ForeColor = System.Drawing.Color.White
        Me.LabelItem3.Height = 25
        Me.LabelItem3.Name = "LabelItem3"
        Me.LabelItem3.PaddingBottom = 4
        Me.LabelItem3.PaddingTop = 5
        Me.LabelItem3.Text = "  <b>Edit</b>  Commands for editing (source view)"
        Me.LabelItem3.Width = 130
        '
        'ItemContainer2
        '
        Me.ItemContainer2.BackgroundStyle.Class = ""
        Me.ItemContainer2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem7, Me.ButtonItem8, Me.ButtonItem15, Me.ButtonItem19})
        '
        'ButtonItem7
        '
        Me.ButtonItem7.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem7.ForeColor = System.Drawing.Color.Black
        Me.ButtonItem7.Name = "ButtonItem7"
        Me.ButtonItem7.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlF)
        Me.ButtonItem7.Text = "Find   [Ctrl+F]"
        '
        'ButtonItem8
        '
        Me.ButtonItem8.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem8.ForeColor = System.Drawing.Color.Black
        Me.ButtonItem8.Name = "ButtonItem8"
        Me.ButtonItem8.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlH)
        Me.ButtonItem8.Text = "Replace   [Ctrl+H]"
        '
        'ButtonItem15
        '
        Me.ButtonItem15.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem15.ForeColor = System.Drawing.Color.Black
        Me.ButtonItem15.Name = "ButtonItem15"
        Me.ButtonItem15.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlShiftF)
        Me.ButtonItem15.Text = "Go To Line   [Ctrl+Shift+F]"
        '
        'ButtonItem19
        '
        Me.ButtonItem19.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem19.ForeColor = System.Drawing.Color.Black
        Me.ButtonItem19.Name = "ButtonItem19"
        Me.ButtonItem19.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlA)
        Me.ButtonItem19.Text = "Select All   [Ctrl+A]"
        '
        'LabelItem4
        '
        Me.LabelItem4.ForeColor = System.Drawing.Color.LightGray
        Me.LabelItem4.Name = "LabelItem4"
        Me.LabelItem4.PaddingTop = -12
        Me.LabelItem4.Text = "____________________________________________________"
        '
        'ItemContainer3
        '
        Me.ItemContainer3.BackgroundStyle.Class = ""
        Me.ItemContainer3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer3.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer3.Name = "ItemContainer3"
        Me.ItemContainer3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem9, Me.ButtonItem10})
        '
        'ButtonItem9
        '
        Me.ButtonItem9.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem9.ForeColor = System.Drawing.Color.Black
        Me.ButtonItem9.Name = "ButtonItem9"
        Me.ButtonItem9.Text = "Set selected text as read-only"
        '
        'ButtonItem10
        '
        Me.ButtonItem10.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem10.ForeColor = System.Drawing.Color.Black
        Me.ButtonItem10.Name = "ButtonItem10"
        Me.ButtonItem10.Text = "Set selected text as writable"
        '
        'LabelItem5
        '
        Me.LabelItem5.ForeColor = System.Drawing.Color.LightGray
        Me.LabelItem5.Name = "LabelItem5"
        Me.LabelItem5.PaddingTop = -12
        Me.LabelItem5.Text = "____________________________________________________"
        '
        'ItemContainer4
        '
        Me.ItemContainer4.BackgroundStyle.Class = ""
        Me.ItemContainer4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer4.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer4.Name = "ItemContainer4"
        Me.ItemContainer4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem11})
        '
        'ButtonItem11
        '
        Me.ButtonItem11.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem11.ForeColor = System.Drawing.Color.Black
        Me.ButtonItem11.Name = "ButtonItem11"
        Me.ButtonItem11.Text = "Collapse selected block"
        '
        'LabelItem6
        '
        Me.LabelItem6.ForeColor = System.Drawing.Color.LightGray
        Me.LabelItem6.Name = "LabelItem6"
        Me.LabelItem6.PaddingTop = -12
        Me.LabelItem6.Text = "____________________________________________________"
        '
        'ItemContainer5
        '
        Me.ItemContainer5.BackgroundStyle.Class = ""
        Me.ItemContainer5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer5.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer5.Name = "ItemContainer5"
        Me.ItemContainer5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem12, Me.ButtonItem13})
        '
        'ButtonItem12
        '
        Me.ButtonItem12.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem12.ForeColor = System.Drawing.Color.Black
        Me.ButtonItem12.Name = "ButtonItem12"
        Me.ButtonItem12.Text = "Increase indent"
        '
        'ButtonItem13
        '
        Me.ButtonItem13.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem13.ForeColor = System.Drawing.Color.Black
        Me.ButtonItem13.Name = "ButtonItem13"
        Me.ButtonItem13.Text = "Decrease indent"
        '
        'LabelItem7
        '
        Me.LabelItem7.ForeColor = System.Drawing.Color.LightGray
        Me.LabelItem7.Name = "LabelItem7"
        Me.LabelItem7.PaddingTop = -12
        Me.LabelItem7.Text = "____________________________________________________"
        '
        'ItemContainer6
        '
        Me.ItemContainer6.BackgroundStyle.Class = ""
        Me.ItemContainer6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer6.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer6.Name = "ItemContainer6"
        Me.ItemContainer6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem14})
        '
        'ButtonItem14
        '
        Me.ButtonItem14.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem14.ForeColor = System.Drawing.Color.Black
        Me.ButtonItem14.Name = "ButtonItem14"
        Me.ButtonItem14.Text = "Auto Indent selected text"
        '
        'LabelItem8
        '
        Me.LabelItem8.ForeColor = System.Drawing.Color.LightGray
        Me.LabelItem8.Name = "LabelItem8"
        Me.LabelItem8.PaddingTop = -12
        Me.LabelItem8.Text = "____________________________________________________"
        '
        'ItemContainer7
        '
        Me.ItemContainer7.BackgroundStyle.Class = ""
        Me.ItemContainer7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer7.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer7.Name = "ItemContainer7"
        Me.ItemContainer7.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem16, Me.ColorPickerDropDown1})
        '
        'ButtonItem16
        '
        Me.ButtonItem16.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem16.ForeColor = System.Drawing.Color.Black
        Me.ButtonItem16.Name = "ButtonItem16"
        Me.ButtonItem16.Text = "Highlight current line"
        '
        'ColorPickerDropDown1
        '
        Me.ColorPickerDropDown1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerDropDown1.ForeColor = System.Drawing.Color.Black
        Me.ColorPickerDropDown1.Name = "ColorPickerDropDown1"
        Me.ColorPickerDropDown1.Text = "Highlight Color"
        '
        'LabelItem9
        '
        Me.LabelItem9.ForeColor = System.Drawing.Color.LightGray
        Me.LabelItem9.Name = "LabelItem9"
        Me.LabelItem9.PaddingTop = -12
        Me.LabelItem9.Text = "____________________________________________________"
        '
        'ItemContainer9
        '
        Me.ItemContainer9.BackgroundStyle.Class = ""
        Me.ItemContainer9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer9.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer9.Name = "ItemContainer9"
        Me.ItemContainer9.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem20, Me.ButtonItem21})
        '
        'ButtonItem20
        '
        Me.ButtonItem20.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem20.ForeColor = System.Drawing.Color.Black
        Me.ButtonItem20.Name = "ButtonItem20"
        Me.ButtonItem20.Text = "Go to previous bookmark"
        '
        'ButtonItem21
        '
        Me.ButtonItem21.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem21.ForeColor = System.Drawing.Color.Black
        Me.ButtonItem21.Name = "ButtonItem21"
        Me.ButtonItem21.Text = "Go to next bookmark"
        '
        'LabelItem10
        '
        Me.LabelItem10.ForeColor = System.Drawing.Color.LightGray
        Me.LabelItem10.Name = "LabelItem10"
        Me.LabelItem10.PaddingTop = -12
        Me.LabelItem10.Text = "____________________________________________________"
        '
        'ItemContainer8
        '
        Me.ItemContainer8.BackgroundStyle.Class = ""
        Me.ItemContainer8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer8.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer8.Name = "ItemContainer8"
        Me.ItemContainer8.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem17, Me.ButtonItem18})
        '
        'ButtonItem17
        '
        Me.ButtonItem17.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem17.ForeColor = System.Drawing.Color.Black
        Me.ButtonItem17.Name = "ButtonItem17"
        Me.ButtonItem17.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlM)
        Me.ButtonItem17.Text = "Start/Stop macro recording   [Ctrl+M]"
        '
        'ButtonItem18
        '
        Me.ButtonItem18.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem18.ForeColor = System.Drawing.Color.Black
        Me.ButtonItem18.Name = "ButtonItem18"
        Me.ButtonItem18.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlE)
        Me.ButtonItem18.Text = "Execute macro   [Ctrl+E]"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Edit"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.ListBox1)
        Me.TabControlPanel3.Controls.Add(Me.ToolStrip1)
        Me.TabControlPanel3.Controls.Add(Me.Panel4)
        Me.Animator1.SetDecoration(Me.TabControlPanel3, AnimatorNS.DecorationType.None)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(27, 0)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(263, 561)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.White
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.TabIndex = 6
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.White
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Animator1.SetDecoration(Me.ListBox1, AnimatorNS.DecorationType.None)
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 15
        Me.ListBox1.Location = New System.Drawing.Point(1, 75)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(261, 485)
        Me.ListBox1.TabIndex = 2
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.White
        Me.ToolStrip1.CanOverflow = False
        Me.Animator1.SetDecoration(Me.ToolStrip1, AnimatorNS.DecorationType.None)
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnGo})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip1.Location = New System.Drawing.Point(1, 53)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.ShowItemToolTips = False
        Me.ToolStrip1.Size = New System.Drawing.Size(261, 22)
        Me.ToolStrip1.TabIndex = 14
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnGo
        '
        Me.btnGo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnGo.Font = New System.Drawing.Font("Open Sans", 8.25!)
        Me.btnGo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(138, 19)
        Me.btnGo.Text = "Navigate to bookmark"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.Controls.Add(Me.Button18)
        Me.Panel4.Controls.Add(Me.Button17)
        Me.Animator1.SetDecoration(Me.Panel4, AnimatorNS.DecorationType.None)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(1, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(261, 52)
        Me.Panel4.TabIndex = 13
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Button18, AnimatorNS.DecorationType.None)
        Me.Button18.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button18.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button18.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Location = New System.Drawing.Point(126, 9)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(121, 28)
        Me.Button18.TabIndex = 3
        Me.Button18.Text = "Remove Bookmark"
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Button17, AnimatorNS.DecorationType.None)
        Me.Button17.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button17.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button17.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Location = New System.Drawing.Point(11, 9)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(116, 28)
        Me.Button17.TabIndex = 2
        Me.Button17.Text = "Add Bookmark"
        Me.Button17.UseVisualStyleBackColor = False
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Bookmarks"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.TabControl2)
        Me.TabControlPanel1.Controls.Add(Me.ItemPanel1)
        Me.Animator1.SetDecoration(Me.TabControlPanel1, AnimatorNS.DecorationType.None)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(27, 0)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(263, 561)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.TabIndex = 4
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'TabControl2
        '
        Me.TabControl2.AntiAlias = True
        Me.TabControl2.BackColor = System.Drawing.Color.Transparent
        Me.TabControl2.CanReorderTabs = True
        Me.TabControl2.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.TabControl2.ColorScheme.TabBorder = System.Drawing.Color.White
        Me.TabControl2.ColorScheme.TabItemBackground = System.Drawing.Color.White
        Me.TabControl2.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 1.0!)})
        Me.TabControl2.ColorScheme.TabItemBorder = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabControl2.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 1.0!)})
        Me.TabControl2.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.Empty, 1.0!)})
        Me.TabControl2.ColorScheme.TabItemSelectedBorder = System.Drawing.Color.Silver
        Me.TabControl2.ColorScheme.TabItemSelectedText = System.Drawing.Color.Black
        Me.TabControl2.ColorScheme.TabItemSeparator = System.Drawing.Color.Transparent
        Me.TabControl2.ColorScheme.TabItemText = System.Drawing.Color.Gray
        Me.TabControl2.ColorScheme.TabPanelBackground = System.Drawing.Color.White
        Me.TabControl2.ColorScheme.TabPanelBorder = System.Drawing.Color.White
        Me.TabControl2.Controls.Add(Me.TabControlPanel4)
        Me.TabControl2.Controls.Add(Me.TabControlPanel5)
        Me.TabControl2.Controls.Add(Me.TabControlPanel8)
        Me.TabControl2.Controls.Add(Me.TabControlPanel7)
        Me.TabControl2.Controls.Add(Me.TabControlPanel6)
        Me.Animator1.SetDecoration(Me.TabControl2, AnimatorNS.DecorationType.None)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.FixedTabSize = New System.Drawing.Size(70, 22)
        Me.TabControl2.ForeColor = System.Drawing.Color.Black
        Me.TabControl2.Location = New System.Drawing.Point(1, 198)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(261, 362)
        Me.TabControl2.Style = DevComponents.DotNetBar.eTabStripStyle.Metro
        Me.TabControl2.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Bottom
        Me.TabControl2.TabIndex = 10
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl2.Tabs.Add(Me.AATabItemTITLE)
        Me.TabControl2.Tabs.Add(Me.AATabItemTEXT)
        Me.TabControl2.Tabs.Add(Me.AATabItemIMAGE)
        Me.TabControl2.Tabs.Add(Me.AATabItemVIDEO)
        Me.TabControl2.Tabs.Add(Me.AATabItemLINKTXT)
        Me.TabControl2.TabsVisible = False
        Me.TabControl2.Text = "TabControl2"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.AutoScroll = True
        Me.TabControlPanel4.Controls.Add(Me.TextBoxX1)
        Me.TabControlPanel4.Controls.Add(Me.Label3)
        Me.TabControlPanel4.Controls.Add(Me.TextBoxX11)
        Me.TabControlPanel4.Controls.Add(Me.Label4)
        Me.TabControlPanel4.Controls.Add(Me.Button11)
        Me.TabControlPanel4.Controls.Add(Me.ColorPickerButton1)
        Me.TabControlPanel4.Controls.Add(Me.Label5)
        Me.TabControlPanel4.Controls.Add(Me.Label1)
        Me.Animator1.SetDecoration(Me.TabControlPanel4, AnimatorNS.DecorationType.None)
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(261, 335)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.White
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.White
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Top), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = -90
        Me.TabControlPanel4.TabIndex = 4
        Me.TabControlPanel4.TabItem = Me.AATabItemTITLE
        '
        'TextBoxX1
        '
        Me.TextBoxX1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX1.Border.Class = "TextBoxBorder"
        Me.TextBoxX1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Animator1.SetDecoration(Me.TextBoxX1, AnimatorNS.DecorationType.None)
        Me.TextBoxX1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX1.Location = New System.Drawing.Point(167, 76)
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.Size = New System.Drawing.Size(54, 22)
        Me.TextBoxX1.TabIndex = 29
        Me.TextBoxX1.Text = "100"
        Me.TextBoxX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Label3, AnimatorNS.DecorationType.None)
        Me.Label3.Font = New System.Drawing.Font("Open Sans", 8.0!)
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(147, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 15)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "x"
        '
        'TextBoxX11
        '
        Me.TextBoxX11.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX11.Border.Class = "TextBoxBorder"
        Me.TextBoxX11.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Animator1.SetDecoration(Me.TextBoxX11, AnimatorNS.DecorationType.None)
        Me.TextBoxX11.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX11.Location = New System.Drawing.Point(84, 76)
        Me.TextBoxX11.Name = "TextBoxX11"
        Me.TextBoxX11.Size = New System.Drawing.Size(54, 22)
        Me.TextBoxX11.TabIndex = 27
        Me.TextBoxX11.Text = "100"
        Me.TextBoxX11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Label4, AnimatorNS.DecorationType.None)
        Me.Label4.Font = New System.Drawing.Font("Open Sans", 8.0!)
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(5, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 15)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "Line Size :"
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.DodgerBlue
        Me.Animator1.SetDecoration(Me.Button11, AnimatorNS.DecorationType.None)
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Button11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DodgerBlue
        Me.Button11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DodgerBlue
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Open Sans", 8.5!)
        Me.Button11.ForeColor = System.Drawing.Color.White
        Me.Button11.Location = New System.Drawing.Point(53, 113)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(171, 31)
        Me.Button11.TabIndex = 17
        Me.Button11.Text = "Insert Tool"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'ColorPickerButton1
        '
        Me.ColorPickerButton1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Animator1.SetDecoration(Me.ColorPickerButton1, AnimatorNS.DecorationType.None)
        Me.ColorPickerButton1.Image = CType(resources.GetObject("ColorPickerButton1.Image"), System.Drawing.Image)
        Me.ColorPickerButton1.Location = New System.Drawing.Point(50, 41)
        Me.ColorPickerButton1.Name = "ColorPickerButton1"
        Me.ColorPickerButton1.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton1.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ColorPickerButton1.Size = New System.Drawing.Size(171, 23)
        Me.ColorPickerButton1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton1.TabIndex = 16
        Me.ColorPickerButton1.Text = "Select Line Color"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Label5, AnimatorNS.DecorationType.None)
        Me.Label5.Font = New System.Drawing.Font("Open Sans", 8.0!)
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(6, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 15)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Color :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Label1, AnimatorNS.DecorationType.None)
        Me.Label1.Font = New System.Drawing.Font("Open Sans Semibold", 12.0!)
        Me.Label1.Location = New System.Drawing.Point(5, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "HS Line Tool"
        '
        'AATabItemTITLE
        '
        Me.AATabItemTITLE.AttachedControl = Me.TabControlPanel4
        Me.AATabItemTITLE.Name = "AATabItemTITLE"
        Me.AATabItemTITLE.Text = "Title"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.AutoScroll = True
        Me.TabControlPanel5.Controls.Add(Me.Button13)
        Me.TabControlPanel5.Controls.Add(Me.TextBoxX5)
        Me.TabControlPanel5.Controls.Add(Me.Label13)
        Me.TabControlPanel5.Controls.Add(Me.TextBoxX4)
        Me.TabControlPanel5.Controls.Add(Me.Label12)
        Me.TabControlPanel5.Controls.Add(Me.TextBoxX3)
        Me.TabControlPanel5.Controls.Add(Me.Label11)
        Me.TabControlPanel5.Controls.Add(Me.Label10)
        Me.Animator1.SetDecoration(Me.TabControlPanel5, AnimatorNS.DecorationType.None)
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(261, 335)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.White
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.White
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Top), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = -90
        Me.TabControlPanel5.TabIndex = 6
        Me.TabControlPanel5.TabItem = Me.AATabItemIMAGE
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.DodgerBlue
        Me.Animator1.SetDecoration(Me.Button13, AnimatorNS.DecorationType.None)
        Me.Button13.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Button13.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DodgerBlue
        Me.Button13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DodgerBlue
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Open Sans", 8.5!)
        Me.Button13.ForeColor = System.Drawing.Color.White
        Me.Button13.Location = New System.Drawing.Point(48, 132)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(171, 31)
        Me.Button13.TabIndex = 26
        Me.Button13.Text = "Insert Tool"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'TextBoxX5
        '
        Me.TextBoxX5.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX5.Border.Class = "TextBoxBorder"
        Me.TextBoxX5.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Animator1.SetDecoration(Me.TextBoxX5, AnimatorNS.DecorationType.None)
        Me.TextBoxX5.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX5.Location = New System.Drawing.Point(167, 77)
        Me.TextBoxX5.Name = "TextBoxX5"
        Me.TextBoxX5.Size = New System.Drawing.Size(54, 22)
        Me.TextBoxX5.TabIndex = 25
        Me.TextBoxX5.Text = "100"
        Me.TextBoxX5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Label13, AnimatorNS.DecorationType.None)
        Me.Label13.Font = New System.Drawing.Font("Open Sans", 8.0!)
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.Location = New System.Drawing.Point(147, 80)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(13, 15)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "x"
        '
        'TextBoxX4
        '
        Me.TextBoxX4.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX4.Border.Class = "TextBoxBorder"
        Me.TextBoxX4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Animator1.SetDecoration(Me.TextBoxX4, AnimatorNS.DecorationType.None)
        Me.TextBoxX4.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX4.Location = New System.Drawing.Point(84, 77)
        Me.TextBoxX4.Name = "TextBoxX4"
        Me.TextBoxX4.Size = New System.Drawing.Size(54, 22)
        Me.TextBoxX4.TabIndex = 23
        Me.TextBoxX4.Text = "100"
        Me.TextBoxX4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Label12, AnimatorNS.DecorationType.None)
        Me.Label12.Font = New System.Drawing.Font("Open Sans", 8.0!)
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(10, 81)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(67, 15)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Image Size :"
        '
        'TextBoxX3
        '
        Me.TextBoxX3.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX3.Border.Class = "TextBoxBorder"
        Me.TextBoxX3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Animator1.SetDecoration(Me.TextBoxX3, AnimatorNS.DecorationType.None)
        Me.TextBoxX3.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX3.Location = New System.Drawing.Point(84, 43)
        Me.TextBoxX3.Name = "TextBoxX3"
        Me.TextBoxX3.Size = New System.Drawing.Size(137, 22)
        Me.TextBoxX3.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Label11, AnimatorNS.DecorationType.None)
        Me.Label11.Font = New System.Drawing.Font("Open Sans", 8.0!)
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(10, 47)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 15)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Image URL :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Label10, AnimatorNS.DecorationType.None)
        Me.Label10.Font = New System.Drawing.Font("Open Sans Semibold", 12.0!)
        Me.Label10.Location = New System.Drawing.Point(5, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(94, 22)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Image Tool"
        '
        'AATabItemIMAGE
        '
        Me.AATabItemIMAGE.AttachedControl = Me.TabControlPanel5
        Me.AATabItemIMAGE.Name = "AATabItemIMAGE"
        Me.AATabItemIMAGE.Text = "Image"
        '
        'TabControlPanel8
        '
        Me.TabControlPanel8.AutoScroll = True
        Me.TabControlPanel8.Controls.Add(Me.TextBoxX10)
        Me.TabControlPanel8.Controls.Add(Me.Label23)
        Me.TabControlPanel8.Controls.Add(Me.Button15)
        Me.TabControlPanel8.Controls.Add(Me.ColorPickerButton3)
        Me.TabControlPanel8.Controls.Add(Me.Label19)
        Me.TabControlPanel8.Controls.Add(Me.Label20)
        Me.TabControlPanel8.Controls.Add(Me.TextBoxX9)
        Me.TabControlPanel8.Controls.Add(Me.Label21)
        Me.TabControlPanel8.Controls.Add(Me.Label22)
        Me.Animator1.SetDecoration(Me.TabControlPanel8, AnimatorNS.DecorationType.None)
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel8.Size = New System.Drawing.Size(261, 335)
        Me.TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.White
        Me.TabControlPanel8.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.White
        Me.TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Top), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel8.Style.GradientAngle = -90
        Me.TabControlPanel8.TabIndex = 8
        Me.TabControlPanel8.TabItem = Me.AATabItemLINKTXT
        '
        'TextBoxX10
        '
        Me.TextBoxX10.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX10.Border.Class = "TextBoxBorder"
        Me.TextBoxX10.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Animator1.SetDecoration(Me.TextBoxX10, AnimatorNS.DecorationType.None)
        Me.TextBoxX10.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX10.Location = New System.Drawing.Point(50, 112)
        Me.TextBoxX10.Name = "TextBoxX10"
        Me.TextBoxX10.Size = New System.Drawing.Size(171, 22)
        Me.TextBoxX10.TabIndex = 32
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Label23, AnimatorNS.DecorationType.None)
        Me.Label23.Font = New System.Drawing.Font("Open Sans", 8.0!)
        Me.Label23.ForeColor = System.Drawing.Color.DimGray
        Me.Label23.Location = New System.Drawing.Point(6, 113)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(35, 15)
        Me.Label23.TabIndex = 31
        Me.Label23.Text = "Link :"
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.DodgerBlue
        Me.Animator1.SetDecoration(Me.Button15, AnimatorNS.DecorationType.None)
        Me.Button15.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Button15.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DodgerBlue
        Me.Button15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DodgerBlue
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("Open Sans", 8.5!)
        Me.Button15.ForeColor = System.Drawing.Color.White
        Me.Button15.Location = New System.Drawing.Point(50, 220)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(171, 31)
        Me.Button15.TabIndex = 30
        Me.Button15.Text = "Insert Tool"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'ColorPickerButton3
        '
        Me.ColorPickerButton3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton3.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Animator1.SetDecoration(Me.ColorPickerButton3, AnimatorNS.DecorationType.None)
        Me.ColorPickerButton3.Image = CType(resources.GetObject("ColorPickerButton3.Image"), System.Drawing.Image)
        Me.ColorPickerButton3.Location = New System.Drawing.Point(50, 82)
        Me.ColorPickerButton3.Name = "ColorPickerButton3"
        Me.ColorPickerButton3.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton3.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ColorPickerButton3.Size = New System.Drawing.Size(171, 23)
        Me.ColorPickerButton3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton3.TabIndex = 29
        Me.ColorPickerButton3.Text = "Select Font Color"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Label19, AnimatorNS.DecorationType.None)
        Me.Label19.Font = New System.Drawing.Font("Open Sans", 8.0!)
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.Location = New System.Drawing.Point(6, 86)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 15)
        Me.Label19.TabIndex = 28
        Me.Label19.Text = "Color :"
        '
        'Label20
        '
        Me.Label20.AutoEllipsis = True
        Me.Label20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Animator1.SetDecoration(Me.Label20, AnimatorNS.DecorationType.None)
        Me.Label20.Font = New System.Drawing.Font("Open Sans Semibold", 12.0!)
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.Location = New System.Drawing.Point(-4, 37)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(239, 35)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "Font and Size"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxX9
        '
        Me.TextBoxX9.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX9.Border.Class = "TextBoxBorder"
        Me.TextBoxX9.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Animator1.SetDecoration(Me.TextBoxX9, AnimatorNS.DecorationType.None)
        Me.TextBoxX9.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX9.Location = New System.Drawing.Point(50, 141)
        Me.TextBoxX9.Multiline = True
        Me.TextBoxX9.Name = "TextBoxX9"
        Me.TextBoxX9.Size = New System.Drawing.Size(171, 72)
        Me.TextBoxX9.TabIndex = 26
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Label21, AnimatorNS.DecorationType.None)
        Me.Label21.Font = New System.Drawing.Font("Open Sans", 8.0!)
        Me.Label21.ForeColor = System.Drawing.Color.DimGray
        Me.Label21.Location = New System.Drawing.Point(6, 140)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(35, 15)
        Me.Label21.TabIndex = 25
        Me.Label21.Text = "Text :"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Label22, AnimatorNS.DecorationType.None)
        Me.Label22.Font = New System.Drawing.Font("Open Sans Semibold", 12.0!)
        Me.Label22.Location = New System.Drawing.Point(5, 5)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(116, 22)
        Me.Label22.TabIndex = 24
        Me.Label22.Text = "Link Text Tool"
        '
        'AATabItemLINKTXT
        '
        Me.AATabItemLINKTXT.AttachedControl = Me.TabControlPanel8
        Me.AATabItemLINKTXT.Name = "AATabItemLINKTXT"
        Me.AATabItemLINKTXT.Text = "Link Text"
        '
        'TabControlPanel7
        '
        Me.TabControlPanel7.AutoScroll = True
        Me.TabControlPanel7.Controls.Add(Me.Label2)
        Me.TabControlPanel7.Controls.Add(Me.Label18)
        Me.TabControlPanel7.Controls.Add(Me.Button14)
        Me.TabControlPanel7.Controls.Add(Me.TextBoxX6)
        Me.TabControlPanel7.Controls.Add(Me.Label14)
        Me.TabControlPanel7.Controls.Add(Me.TextBoxX7)
        Me.TabControlPanel7.Controls.Add(Me.Label15)
        Me.TabControlPanel7.Controls.Add(Me.TextBoxX8)
        Me.TabControlPanel7.Controls.Add(Me.Label16)
        Me.TabControlPanel7.Controls.Add(Me.Label17)
        Me.Animator1.SetDecoration(Me.TabControlPanel7, AnimatorNS.DecorationType.None)
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(261, 335)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.White
        Me.TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.White
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Top), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = -90
        Me.TabControlPanel7.TabIndex = 7
        Me.TabControlPanel7.TabItem = Me.AATabItemVIDEO
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Label2, AnimatorNS.DecorationType.None)
        Me.Label2.Font = New System.Drawing.Font("Open Sans", 7.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(81, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(143, 14)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "*After ""watch?v="" in the URL"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Label18, AnimatorNS.DecorationType.None)
        Me.Label18.Font = New System.Drawing.Font("Open Sans", 7.0!)
        Me.Label18.ForeColor = System.Drawing.Color.Gray
        Me.Label18.Location = New System.Drawing.Point(100, 10)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(108, 14)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "powered by YouTube"
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.DodgerBlue
        Me.Animator1.SetDecoration(Me.Button14, AnimatorNS.DecorationType.None)
        Me.Button14.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Button14.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DodgerBlue
        Me.Button14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DodgerBlue
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Open Sans", 8.5!)
        Me.Button14.ForeColor = System.Drawing.Color.White
        Me.Button14.Location = New System.Drawing.Point(48, 132)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(171, 31)
        Me.Button14.TabIndex = 34
        Me.Button14.Text = "Insert Tool"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'TextBoxX6
        '
        Me.TextBoxX6.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX6.Border.Class = "TextBoxBorder"
        Me.TextBoxX6.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Animator1.SetDecoration(Me.TextBoxX6, AnimatorNS.DecorationType.None)
        Me.TextBoxX6.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX6.Location = New System.Drawing.Point(167, 91)
        Me.TextBoxX6.Name = "TextBoxX6"
        Me.TextBoxX6.Size = New System.Drawing.Size(54, 22)
        Me.TextBoxX6.TabIndex = 33
        Me.TextBoxX6.Text = "100"
        Me.TextBoxX6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Label14, AnimatorNS.DecorationType.None)
        Me.Label14.Font = New System.Drawing.Font("Open Sans", 8.0!)
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(147, 94)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 15)
        Me.Label14.TabIndex = 32
        Me.Label14.Text = "x"
        '
        'TextBoxX7
        '
        Me.TextBoxX7.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX7.Border.Class = "TextBoxBorder"
        Me.TextBoxX7.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Animator1.SetDecoration(Me.TextBoxX7, AnimatorNS.DecorationType.None)
        Me.TextBoxX7.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX7.Location = New System.Drawing.Point(84, 91)
        Me.TextBoxX7.Name = "TextBoxX7"
        Me.TextBoxX7.Size = New System.Drawing.Size(54, 22)
        Me.TextBoxX7.TabIndex = 31
        Me.TextBoxX7.Text = "100"
        Me.TextBoxX7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Label15, AnimatorNS.DecorationType.None)
        Me.Label15.Font = New System.Drawing.Font("Open Sans", 8.0!)
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.Location = New System.Drawing.Point(10, 95)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(66, 15)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "Video Size :"
        '
        'TextBoxX8
        '
        Me.TextBoxX8.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX8.Border.Class = "TextBoxBorder"
        Me.TextBoxX8.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Animator1.SetDecoration(Me.TextBoxX8, AnimatorNS.DecorationType.None)
        Me.TextBoxX8.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX8.Location = New System.Drawing.Point(84, 43)
        Me.TextBoxX8.Name = "TextBoxX8"
        Me.TextBoxX8.Size = New System.Drawing.Size(137, 22)
        Me.TextBoxX8.TabIndex = 29
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Label16, AnimatorNS.DecorationType.None)
        Me.Label16.Font = New System.Drawing.Font("Open Sans", 8.0!)
        Me.Label16.ForeColor = System.Drawing.Color.DimGray
        Me.Label16.Location = New System.Drawing.Point(10, 47)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 15)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "Video ID :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Label17, AnimatorNS.DecorationType.None)
        Me.Label17.Font = New System.Drawing.Font("Open Sans Semibold", 12.0!)
        Me.Label17.Location = New System.Drawing.Point(5, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(90, 22)
        Me.Label17.TabIndex = 27
        Me.Label17.Text = "Video Tool"
        '
        'AATabItemVIDEO
        '
        Me.AATabItemVIDEO.AttachedControl = Me.TabControlPanel7
        Me.AATabItemVIDEO.Name = "AATabItemVIDEO"
        Me.AATabItemVIDEO.Text = "Video"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.AutoScroll = True
        Me.TabControlPanel6.Controls.Add(Me.Button12)
        Me.TabControlPanel6.Controls.Add(Me.ColorPickerButton2)
        Me.TabControlPanel6.Controls.Add(Me.Label7)
        Me.TabControlPanel6.Controls.Add(Me.Label8)
        Me.TabControlPanel6.Controls.Add(Me.TextBoxX2)
        Me.TabControlPanel6.Controls.Add(Me.Label9)
        Me.TabControlPanel6.Controls.Add(Me.Label6)
        Me.Animator1.SetDecoration(Me.TabControlPanel6, AnimatorNS.DecorationType.None)
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(261, 335)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.White
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.White
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Top), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = -90
        Me.TabControlPanel6.TabIndex = 5
        Me.TabControlPanel6.TabItem = Me.AATabItemTEXT
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.DodgerBlue
        Me.Animator1.SetDecoration(Me.Button12, AnimatorNS.DecorationType.None)
        Me.Button12.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Button12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DodgerBlue
        Me.Button12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DodgerBlue
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Open Sans", 8.5!)
        Me.Button12.ForeColor = System.Drawing.Color.White
        Me.Button12.Location = New System.Drawing.Point(50, 192)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(171, 31)
        Me.Button12.TabIndex = 23
        Me.Button12.Text = "Insert Tool"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'ColorPickerButton2
        '
        Me.ColorPickerButton2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Animator1.SetDecoration(Me.ColorPickerButton2, AnimatorNS.DecorationType.None)
        Me.ColorPickerButton2.Image = CType(resources.GetObject("ColorPickerButton2.Image"), System.Drawing.Image)
        Me.ColorPickerButton2.Location = New System.Drawing.Point(50, 83)
        Me.ColorPickerButton2.Name = "ColorPickerButton2"
        Me.ColorPickerButton2.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton2.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ColorPickerButton2.Size = New System.Drawing.Size(171, 23)
        Me.ColorPickerButton2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ColorPickerButton2.TabIndex = 22
        Me.ColorPickerButton2.Text = "Select Font Color"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Label7, AnimatorNS.DecorationType.None)
        Me.Label7.Font = New System.Drawing.Font("Open Sans", 8.0!)
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(6, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 15)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Color :"
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Animator1.SetDecoration(Me.Label8, AnimatorNS.DecorationType.None)
        Me.Label8.Font = New System.Drawing.Font("Open Sans Semibold", 12.0!)
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(-4, 38)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(239, 35)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Font and Size"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxX2
        '
        Me.TextBoxX2.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX2.Border.Class = "TextBoxBorder"
        Me.TextBoxX2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Animator1.SetDecoration(Me.TextBoxX2, AnimatorNS.DecorationType.None)
        Me.TextBoxX2.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX2.Location = New System.Drawing.Point(50, 113)
        Me.TextBoxX2.Multiline = True
        Me.TextBoxX2.Name = "TextBoxX2"
        Me.TextBoxX2.Size = New System.Drawing.Size(171, 72)
        Me.TextBoxX2.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Label9, AnimatorNS.DecorationType.None)
        Me.Label9.Font = New System.Drawing.Font("Open Sans", 8.0!)
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(6, 117)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 15)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Text :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Label6, AnimatorNS.DecorationType.None)
        Me.Label6.Font = New System.Drawing.Font("Open Sans Semibold", 12.0!)
        Me.Label6.Location = New System.Drawing.Point(5, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 22)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Text Tool"
        '
        'AATabItemTEXT
        '
        Me.AATabItemTEXT.AttachedControl = Me.TabControlPanel6
        Me.AATabItemTEXT.Name = "AATabItemTEXT"
        Me.AATabItemTEXT.Text = "Text"
        '
        'ItemPanel1
        '
        Me.ItemPanel1.BackColor = System.Drawing.Color.White
        Me.ItemPanel1.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ItemPanel1.BackgroundStyle.Class = "ItemPanel"
        Me.ItemPanel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemPanel1.ContainerControlProcessDialogKey = True
        Me.Animator1.SetDecoration(Me.ItemPanel1, AnimatorNS.DecorationType.None)
        Me.ItemPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ItemPanel1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem1, Me.ItemContainer1, Me.LabelItem2})
        Me.ItemPanel1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemPanel1.Location = New System.Drawing.Point(1, 1)
        Me.ItemPanel1.Name = "ItemPanel1"
        Me.ItemPanel1.Size = New System.Drawing.Size(261, 197)
        Me.ItemPanel1.TabIndex = 0
        Me.ItemPanel1.Text = "ItemPanel1"
        '
        'LabelItem1
        '
        Me.LabelItem1.BackColor = System.Drawing.Color.DodgerBlue
        Me.LabelItem1.Font = New System.Drawing.Font("Open Sans", 8.0!)
        Me.LabelItem1.ForeColor = System.Drawing.Color.White
        Me.LabelItem1.Height = 25
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.PaddingBottom = 4
        Me.LabelItem1.PaddingTop = 5
        Me.LabelItem1.Text = "  <b>Toolbox</b>  Tools for your webpage."
        Me.LabelItem1.Width = 130
        '
        'ItemContainer1
        '
        Me.ItemContainer1.BackgroundStyle.Class = ""
        Me.ItemContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.MultiLine = True
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.ResizeItemsToFit = False
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem2, Me.ButtonItem3, Me.ButtonItem4, Me.ButtonItem5})
        '
        'ButtonItem1
        '
        Me.ButtonItem1.AutoCheckOnClick = True
        Me.ButtonItem1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem1.Checked = True
        Me.ButtonItem1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem1.FixedSize = New System.Drawing.Size(70, 70)
        Me.ButtonItem1.Image = CType(resources.GetObject("ButtonItem1.Image"), System.Drawing.Image)
        Me.ButtonItem1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.SuperTooltip1.SetSuperTooltip(Me.ButtonItem1, New DevComponents.DotNetBar.SuperTooltipInfo("Horizontal Line", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default]))
        Me.ButtonItem1.Text = "HS Line"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.AutoCheckOnClick = True
        Me.ButtonItem2.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem2.FixedSize = New System.Drawing.Size(70, 70)
        Me.ButtonItem2.Image = CType(resources.GetObject("ButtonItem2.Image"), System.Drawing.Image)
        Me.ButtonItem2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.SuperTooltip1.SetSuperTooltip(Me.ButtonItem2, New DevComponents.DotNetBar.SuperTooltipInfo("Text/Title/Paragraph", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default]))
        Me.ButtonItem2.Text = "Text"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.AutoCheckOnClick = True
        Me.ButtonItem3.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem3.FixedSize = New System.Drawing.Size(70, 70)
        Me.ButtonItem3.Image = CType(resources.GetObject("ButtonItem3.Image"), System.Drawing.Image)
        Me.ButtonItem3.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.SuperTooltip1.SetSuperTooltip(Me.ButtonItem3, New DevComponents.DotNetBar.SuperTooltipInfo("Image", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default]))
        Me.ButtonItem3.Text = "Image"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.AutoCheckOnClick = True
        Me.ButtonItem4.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem4.FixedSize = New System.Drawing.Size(70, 70)
        Me.ButtonItem4.Image = CType(resources.GetObject("ButtonItem4.Image"), System.Drawing.Image)
        Me.ButtonItem4.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.SuperTooltip1.SetSuperTooltip(Me.ButtonItem4, New DevComponents.DotNetBar.SuperTooltipInfo("YouTube Video", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default]))
        Me.ButtonItem4.Text = "Video"
        '
        'ButtonItem5
        '
        Me.ButtonItem5.AutoCheckOnClick = True
        Me.ButtonItem5.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem5.FixedSize = New System.Drawing.Size(70, 70)
        Me.ButtonItem5.Image = CType(resources.GetObject("ButtonItem5.Image"), System.Drawing.Image)
        Me.ButtonItem5.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.SuperTooltip1.SetSuperTooltip(Me.ButtonItem5, New DevComponents.DotNetBar.SuperTooltipInfo("Link Text", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default]))
        Me.ButtonItem5.Text = "Link Text"
        '
        'LabelItem2
        '
        Me.LabelItem2.BackColor = System.Drawing.Color.DodgerBlue
        Me.LabelItem2.Font = New System.Drawing.Font("Open Sans", 8.0!)
        Me.LabelItem2.ForeColor = System.Drawing.Color.White
        Me.LabelItem2.Height = 25
        Me.LabelItem2.Name = "LabelItem2"
        Me.LabelItem2.PaddingBottom = 4
        Me.LabelItem2.PaddingTop = 5
        Me.LabelItem2.Text = "  <b>Properties</b>  Selected tool properties"
        Me.LabelItem2.Width = 130
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "ToolBox"
        '
        'Panel5
        '
        Me.Animator1.SetDecoration(Me.Panel5, AnimatorNS.DecorationType.None)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 28)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1089, 5)
        Me.Panel5.TabIndex = 17
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.Button22)
        Me.Panel2.Controls.Add(Me.Button16)
        Me.Panel2.Controls.Add(Me.Button6)
        Me.Panel2.Controls.Add(Me.PictureBox3)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.Button10)
        Me.Panel2.Controls.Add(Me.Button5)
        Me.Panel2.Controls.Add(Me.Button4)
        Me.Panel2.Controls.Add(Me.Button9)
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.Button8)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.Button7)
        Me.Animator1.SetDecoration(Me.Panel2, AnimatorNS.DecorationType.None)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1089, 28)
        Me.Panel2.TabIndex = 16
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.DodgerBlue
        Me.Animator1.SetDecoration(Me.PictureBox3, AnimatorNS.DecorationType.None)
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox3.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(5, 28)
        Me.PictureBox3.TabIndex = 17
        Me.PictureBox3.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Animator1.SetDecoration(Me.Label24, AnimatorNS.DecorationType.None)
        Me.Label24.Font = New System.Drawing.Font("Open Sans Semibold", 9.0!)
        Me.Label24.Location = New System.Drawing.Point(11, 5)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(79, 17)
        Me.Label24.TabIndex = 16
        Me.Label24.Text = "HTML Editor"
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Button10, AnimatorNS.DecorationType.None)
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Location = New System.Drawing.Point(228, -1)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(46, 30)
        Me.SuperTooltip1.SetSuperTooltip(Me.Button10, New DevComponents.DotNetBar.SuperTooltipInfo("Exit HTML Editor", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default]))
        Me.Button10.TabIndex = 15
        Me.Button10.Text = "Exit"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Button5, AnimatorNS.DecorationType.None)
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Location = New System.Drawing.Point(481, -1)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(53, 30)
        Me.Button5.TabIndex = 5
        Me.Button5.Text = "Paste"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Button4, AnimatorNS.DecorationType.None)
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(429, -1)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(53, 30)
        Me.Button4.TabIndex = 4
        Me.Button4.Text = "Copy"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Button9, AnimatorNS.DecorationType.None)
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Location = New System.Drawing.Point(183, -1)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(46, 30)
        Me.SuperTooltip1.SetSuperTooltip(Me.Button9, New DevComponents.DotNetBar.SuperTooltipInfo("Save current HTML file", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default]))
        Me.Button9.TabIndex = 14
        Me.Button9.Text = "Save"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Button3, AnimatorNS.DecorationType.None)
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(377, -1)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(53, 30)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "Cut"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Button2, AnimatorNS.DecorationType.None)
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(325, -1)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(53, 30)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Redo"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Button8, AnimatorNS.DecorationType.None)
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Location = New System.Drawing.Point(138, -1)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(46, 30)
        Me.SuperTooltip1.SetSuperTooltip(Me.Button8, New DevComponents.DotNetBar.SuperTooltipInfo("Open HTML file", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default]))
        Me.Button8.TabIndex = 13
        Me.Button8.Text = "Open"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Button1, AnimatorNS.DecorationType.None)
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(273, -1)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(53, 30)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Undo"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Button7, AnimatorNS.DecorationType.None)
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Location = New System.Drawing.Point(93, -1)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(46, 30)
        Me.SuperTooltip1.SetSuperTooltip(Me.Button7, New DevComponents.DotNetBar.SuperTooltipInfo("New HTML file", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.[Default]))
        Me.Button7.TabIndex = 12
        Me.Button7.Text = "New"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Title = "Open Webpage | MelreRia"
        '
        'Animator1
        '
        Me.Animator1.AnimationType = AnimatorNS.AnimationType.Transparent
        Me.Animator1.Cursor = Nothing
        Animation1.AnimateOnlyDifferences = True
        Animation1.BlindCoeff = CType(resources.GetObject("Animation3.BlindCoeff"), System.Drawing.PointF)
        Animation1.LeafCoeff = 0!
        Animation1.MaxTime = 1.0!
        Animation1.MinTime = 0!
        Animation1.MosaicCoeff = CType(resources.GetObject("Animation3.MosaicCoeff"), System.Drawing.PointF)
        Animation1.MosaicShift = CType(resources.GetObject("Animation3.MosaicShift"), System.Drawing.PointF)
        Animation1.MosaicSize = 0
        Animation1.Padding = New System.Windows.Forms.Padding(0)
        Animation1.RotateCoeff = 0!
        Animation1.RotateLimit = 0!
        Animation1.ScaleCoeff = CType(resources.GetObject("Animation3.ScaleCoeff"), System.Drawing.PointF)
        Animation1.SlideCoeff = CType(resources.GetObject("Animation3.SlideCoeff"), System.Drawing.PointF)
        Animation1.TimeCoeff = 0!
        Animation1.TransparencyCoeff = 1.0!
        Me.Animator1.DefaultAnimation = Animation1
        Me.Animator1.Interval = 4
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultFont = New System.Drawing.Font("Open Sans", 8.25!)
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Button6, AnimatorNS.DecorationType.None)
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(1055, -1)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(32, 28)
        Me.Button6.TabIndex = 18
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button16.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Button16, AnimatorNS.DecorationType.None)
        Me.Button16.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button16.FlatAppearance.BorderSize = 0
        Me.Button16.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Image = CType(resources.GetObject("Button16.Image"), System.Drawing.Image)
        Me.Button16.Location = New System.Drawing.Point(1022, -2)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(32, 31)
        Me.Button16.TabIndex = 19
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button22
        '
        Me.Button22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button22.BackColor = System.Drawing.Color.White
        Me.Animator1.SetDecoration(Me.Button22, AnimatorNS.DecorationType.None)
        Me.Button22.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button22.FlatAppearance.BorderSize = 0
        Me.Button22.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button22.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button22.Image = CType(resources.GetObject("Button22.Image"), System.Drawing.Image)
        Me.Button22.Location = New System.Drawing.Point(990, -2)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(32, 31)
        Me.Button22.TabIndex = 20
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.Color.Gainsboro
        Me.Animator1.SetDecoration(Me.Panel6, AnimatorNS.DecorationType.None)
        Me.Panel6.Location = New System.Drawing.Point(0, 27)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1089, 1)
        Me.Panel6.TabIndex = 21
        '
        'DesignModeFRM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1089, 594)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Animator1.SetDecoration(Me, AnimatorNS.DecorationType.None)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DesignModeFRM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl3.ResumeLayout(False)
        Me.TabControlPanel9.ResumeLayout(False)
        CType(Me.FastColoredTextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel10.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TabControlPanel3.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.TabControlPanel4.PerformLayout()
        Me.TabControlPanel5.ResumeLayout(False)
        Me.TabControlPanel5.PerformLayout()
        Me.TabControlPanel8.ResumeLayout(False)
        Me.TabControlPanel8.PerformLayout()
        Me.TabControlPanel7.ResumeLayout(False)
        Me.TabControlPanel7.PerformLayout()
        Me.TabControlPanel6.ResumeLayout(False)
        Me.TabControlPanel6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
