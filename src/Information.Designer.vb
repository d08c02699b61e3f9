<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Information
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Information))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NameText = New System.Windows.Forms.Label()
        Me.TypeText = New System.Windows.Forms.Label()
        Me.URLText = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.AreonButton2 = New AreonControls.AreonButton()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.CustomizableContextMenuStrip1 = New MenuStrips.CustomizableContextMenuStrip()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AppearanceControl1 = New MenuStrips.AppearanceControl()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel1.SuspendLayout()
        Me.CustomizableContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 16)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Type:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 106)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 32)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Address:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(URL)"
        '
        'NameText
        '
        Me.NameText.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameText.Location = New System.Drawing.Point(4, 38)
        Me.NameText.Name = "NameText"
        Me.NameText.Size = New System.Drawing.Size(531, 16)
        Me.NameText.TabIndex = 26
        Me.NameText.Text = "Name"
        '
        'TypeText
        '
        Me.TypeText.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TypeText.Location = New System.Drawing.Point(78, 77)
        Me.TypeText.Name = "TypeText"
        Me.TypeText.Size = New System.Drawing.Size(279, 16)
        Me.TypeText.TabIndex = 28
        Me.TypeText.Text = "Type"
        '
        'URLText
        '
        Me.URLText.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.URLText.Location = New System.Drawing.Point(78, 106)
        Me.URLText.Name = "URLText"
        Me.URLText.Size = New System.Drawing.Size(279, 16)
        Me.URLText.TabIndex = 31
        Me.URLText.Text = "URL"
        '
        'ListBox1
        '
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ListBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 14
        Me.ListBox1.Location = New System.Drawing.Point(0, 19)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(538, 224)
        Me.ListBox1.TabIndex = 33
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(538, 17)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Links"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.ListBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(540, 245)
        Me.Panel1.TabIndex = 35
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Controls.Add(Me.PictureBox3)
        Me.Panel4.Controls.Add(Me.Button1)
        Me.Panel4.Controls.Add(Me.PictureBox1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(557, 25)
        Me.Panel4.TabIndex = 3
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(23, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(512, 25)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox3.TabIndex = 11
        Me.PictureBox3.TabStop = False
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = My.Resources.Resources.close_normal
        Me.Button1.Location = New System.Drawing.Point(535, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(22, 25)
        Me.Button1.TabIndex = 6
        Me.Button1.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(23, 25)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 148)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 16)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "Trust:"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(78, 148)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(279, 16)
        Me.Label4.TabIndex = 37
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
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
        Me.AreonButton2.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.AreonButton2.ForeColor = System.Drawing.Color.DimGray
        Me.AreonButton2.Location = New System.Drawing.Point(463, 430)
        Me.AreonButton2.Name = "AreonButton2"
        Me.AreonButton2.OverImage = CType(resources.GetObject("AreonButton2.OverImage"), System.Drawing.Image)
        Me.AreonButton2.Size = New System.Drawing.Size(86, 30)
        Me.AreonButton2.TabIndex = 38
        Me.AreonButton2.Text = "OK"
        Me.AreonButton2.UpImage = CType(resources.GetObject("AreonButton2.UpImage"), System.Drawing.Image)
        Me.AreonButton2.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.BackColor = System.Drawing.Color.White
        Me.TabControl1.CanReorderTabs = False
        Me.TabControl1.ColorScheme.TabBackground = System.Drawing.Color.White
        Me.TabControl1.ColorScheme.TabBackground2 = System.Drawing.Color.White
        Me.TabControl1.ColorScheme.TabItemBackground = System.Drawing.Color.White
        Me.TabControl1.ColorScheme.TabItemBackground2 = System.Drawing.Color.WhiteSmoke
        Me.TabControl1.ColorScheme.TabItemBorder = System.Drawing.Color.WhiteSmoke
        Me.TabControl1.ColorScheme.TabItemBorderDark = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabControl1.ColorScheme.TabItemHotBackground = System.Drawing.Color.White
        Me.TabControl1.ColorScheme.TabItemHotBackground2 = System.Drawing.Color.WhiteSmoke
        Me.TabControl1.ColorScheme.TabItemHotBorder = System.Drawing.Color.WhiteSmoke
        Me.TabControl1.ColorScheme.TabItemHotBorderDark = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabControl1.ColorScheme.TabItemHotBorderLight = System.Drawing.Color.White
        Me.TabControl1.ColorScheme.TabItemHotText = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TabControl1.ColorScheme.TabItemSelectedBackground = System.Drawing.Color.White
        Me.TabControl1.ColorScheme.TabItemSelectedBackground2 = System.Drawing.Color.WhiteSmoke
        Me.TabControl1.ColorScheme.TabItemSelectedBorder = System.Drawing.Color.Gainsboro
        Me.TabControl1.ColorScheme.TabItemSelectedText = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TabControl1.ColorScheme.TabItemText = System.Drawing.Color.Gray
        Me.TabControl1.ColorScheme.TabPanelBackground = System.Drawing.Color.White
        Me.TabControl1.ColorScheme.TabPanelBackground2 = System.Drawing.Color.White
        Me.TabControl1.ColorScheme.TabPanelBorder = System.Drawing.Color.White
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.FixedTabSize = New System.Drawing.Size(150, 24)
        Me.TabControl1.Location = New System.Drawing.Point(7, 180)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(542, 276)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Metro
        Me.TabControl1.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Bottom
        Me.TabControl1.TabCloseButtonHot = CType(resources.GetObject("TabControl1.TabCloseButtonHot"), System.Drawing.Image)
        Me.TabControl1.TabCloseButtonNormal = CType(resources.GetObject("TabControl1.TabCloseButtonNormal"), System.Drawing.Image)
        Me.TabControl1.TabIndex = 39
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.TabStop = False
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.Panel2)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(542, 247)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.White
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                Or DevComponents.DotNetBar.eBorderSide.Top), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = -90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.ListBox2)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.TextBox1)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(1, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(540, 245)
        Me.Panel2.TabIndex = 36
        '
        'ListBox2
        '
        Me.ListBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ListBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 14
        Me.ListBox2.Location = New System.Drawing.Point(0, 22)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(321, 196)
        Me.ListBox2.TabIndex = 33
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.ContextMenuStrip = Me.CustomizableContextMenuStrip1
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox2.InitialImage = CType(resources.GetObject("PictureBox2.InitialImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(321, 19)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(217, 199)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 35
        Me.PictureBox2.TabStop = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label7.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.Label7.Location = New System.Drawing.Point(0, 218)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(538, 12)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "Image URL : "
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TextBox1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox1.HideSelection = False
        Me.TextBox1.Location = New System.Drawing.Point(0, 230)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(538, 13)
        Me.TextBox1.TabIndex = 37
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(538, 19)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Images"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Images"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.Panel1)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(542, 247)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.White
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                Or DevComponents.DotNetBar.eBorderSide.Top), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = -90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Links"
        '
        'CustomizableContextMenuStrip1
        '
        Me.CustomizableContextMenuStrip1.Appearance = Me.AppearanceControl1
        Me.CustomizableContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ToolStripMenuItem1, Me.BackToolStripMenuItem, Me.ToolStripMenuItem7})
        Me.CustomizableContextMenuStrip1.Name = "CustomizableContextMenuStrip1"
        Me.CustomizableContextMenuStrip1.Size = New System.Drawing.Size(179, 80)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.AutoSize = False
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(200, 11)
        '
        'BackToolStripMenuItem
        '
        Me.BackToolStripMenuItem.AutoSize = False
        Me.BackToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.BackToolStripMenuItem.Name = "BackToolStripMenuItem"
        Me.BackToolStripMenuItem.Size = New System.Drawing.Size(200, 27)
        Me.BackToolStripMenuItem.Text = "Save Image ..."
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.AutoSize = False
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(200, 11)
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
        Me.AppearanceControl1.CustomAppearance.SeparatorAppearance.Dark = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.SeparatorAppearance.intDark = -2039584
        Me.AppearanceControl1.CustomAppearance.SeparatorAppearance.intLight = -1
        Me.AppearanceControl1.CustomAppearance.SeparatorAppearance.Light = System.Drawing.Color.White
        Me.AppearanceControl1.CustomAppearance.StatusStripAppearance.GradientBegin = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.StatusStripAppearance.GradientEnd = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.StatusStripAppearance.intGradientBegin = -1
        Me.AppearanceControl1.CustomAppearance.StatusStripAppearance.intGradientEnd = -1
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.Border = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.ContentPanelGradientBegin = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.ContentPanelGradientEnd = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.DropDownBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.GradientBegin = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.GradientEnd = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.GradientMiddle = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.intBorder = 16777215
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.intContentPanelGradientBegin = -1
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.intContentPanelGradientEnd = -1
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.intDropDownBackground = -1
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.intGradientBegin = -1
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.intGradientEnd = -1
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.intGradientMiddle = -1
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.intPanelGradientBegin = -1
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.intPanelGradientEnd = -1
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.PanelGradientBegin = System.Drawing.Color.White
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.PanelGradientEnd = System.Drawing.Color.White
        Me.AppearanceControl1.Preset = MenuStrips.AppearanceControl.enumPresetStyles.Office2007Silver
        Me.AppearanceControl1.Renderer.RoundedEdges = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.AutoSize = False
        Me.ToolStripMenuItem1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(200, 27)
        Me.ToolStripMenuItem1.Text = "Open in New Tab ..."
        '
        'Information
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(557, 468)
        Me.ControlBox = False
        Me.Controls.Add(Me.AreonButton2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.URLText)
        Me.Controls.Add(Me.TypeText)
        Me.Controls.Add(Me.NameText)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.TabControl1)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(573, 484)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(573, 484)
        Me.Name = "Information"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel1.ResumeLayout(False)
        Me.CustomizableContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NameText As System.Windows.Forms.Label
    Friend WithEvents TypeText As System.Windows.Forms.Label
    Friend WithEvents URLText As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents AreonButton2 As AreonControls.AreonButton
    Private WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Private WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Private WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Private WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Private WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CustomizableContextMenuStrip1 As MenuStrips.CustomizableContextMenuStrip
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AppearanceControl1 As MenuStrips.AppearanceControl
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
End Class
