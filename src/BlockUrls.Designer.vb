<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BlockUrls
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BlockUrls))
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.AreonButton1 = New AreonControls.AreonButton()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.AreonButton3 = New AreonControls.AreonButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxX4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GlassButton8 = New AreonControls.AreonButton()
        Me.AreonButton2 = New AreonControls.AreonButton()
        Me.AreonButton4 = New AreonControls.AreonButton()
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PasswordCheck = New System.Windows.Forms.CheckBox()
        Me.PasswordScreen = New System.Windows.Forms.Panel()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.AreonButton6 = New AreonControls.AreonButton()
        Me.AreonButton5 = New AreonControls.AreonButton()
        Me.TextBoxX3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxX2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.PasswordScreen.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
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
        Me.Panel4.Size = New System.Drawing.Size(505, 25)
        Me.Panel4.TabIndex = 3
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(23, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(460, 25)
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
        Me.Button1.Location = New System.Drawing.Point(483, 0)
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
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.AreonButton1)
        Me.Panel1.Controls.Add(Me.ListBox1)
        Me.Panel1.Controls.Add(Me.AreonButton3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(12, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(481, 235)
        Me.Panel1.TabIndex = 36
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
        Me.AreonButton1.Location = New System.Drawing.Point(395, -3)
        Me.AreonButton1.Name = "AreonButton1"
        Me.AreonButton1.OverImage = CType(resources.GetObject("AreonButton1.OverImage"), System.Drawing.Image)
        Me.AreonButton1.Size = New System.Drawing.Size(79, 26)
        Me.AreonButton1.TabIndex = 39
        Me.AreonButton1.Text = "Remove"
        Me.AreonButton1.UpImage = CType(resources.GetObject("AreonButton1.UpImage"), System.Drawing.Image)
        Me.AreonButton1.UseVisualStyleBackColor = False
        '
        'ListBox1
        '
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ListBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 14
        Me.ListBox1.Location = New System.Drawing.Point(0, 23)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(479, 210)
        Me.ListBox1.TabIndex = 33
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
        Me.AreonButton3.Location = New System.Drawing.Point(311, -3)
        Me.AreonButton3.Name = "AreonButton3"
        Me.AreonButton3.OverImage = CType(resources.GetObject("AreonButton3.OverImage"), System.Drawing.Image)
        Me.AreonButton3.Size = New System.Drawing.Size(80, 26)
        Me.AreonButton3.TabIndex = 40
        Me.AreonButton3.Text = "Clear"
        Me.AreonButton3.UpImage = CType(resources.GetObject("AreonButton3.UpImage"), System.Drawing.Image)
        Me.AreonButton3.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(479, 23)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Blocked List"
        '
        'TextBoxX4
        '
        Me.TextBoxX4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TextBoxX4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.AllUrl
        Me.TextBoxX4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.TextBoxX4.Border.BackColorGradientAngle = 93
        Me.TextBoxX4.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.TextBoxX4.Border.Class = "TextBoxBorder"
        Me.TextBoxX4.Border.CornerDiameter = 4
        Me.TextBoxX4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TextBoxX4.Border.CornerTypeBottomLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX4.Border.CornerTypeBottomRight = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX4.Border.TextShadowColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBoxX4.Border.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.TextBoxX4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBoxX4.Location = New System.Drawing.Point(12, 264)
        Me.TextBoxX4.Name = "TextBoxX4"
        Me.TextBoxX4.Size = New System.Drawing.Size(481, 25)
        Me.TextBoxX4.TabIndex = 37
        Me.TextBoxX4.WatermarkFont = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Italic)
        Me.TextBoxX4.WatermarkText = "Website Url or Keyword here..."
        '
        'GlassButton8
        '
        Me.GlassButton8.BackColor = System.Drawing.Color.Transparent
        Me.GlassButton8.BackgroundImage = CType(resources.GetObject("GlassButton8.BackgroundImage"), System.Drawing.Image)
        Me.GlassButton8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GlassButton8.DownImage = CType(resources.GetObject("GlassButton8.DownImage"), System.Drawing.Image)
        Me.GlassButton8.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.GlassButton8.FlatAppearance.BorderSize = 0
        Me.GlassButton8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.GlassButton8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.GlassButton8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GlassButton8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GlassButton8.ForeColor = System.Drawing.Color.DimGray
        Me.GlassButton8.Location = New System.Drawing.Point(414, 295)
        Me.GlassButton8.Name = "GlassButton8"
        Me.GlassButton8.OverImage = CType(resources.GetObject("GlassButton8.OverImage"), System.Drawing.Image)
        Me.GlassButton8.Size = New System.Drawing.Size(79, 25)
        Me.GlassButton8.TabIndex = 38
        Me.GlassButton8.Text = "Add"
        Me.GlassButton8.UpImage = CType(resources.GetObject("GlassButton8.UpImage"), System.Drawing.Image)
        Me.GlassButton8.UseVisualStyleBackColor = False
        '
        'AreonButton2
        '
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
        Me.AreonButton2.Location = New System.Drawing.Point(12, 295)
        Me.AreonButton2.Name = "AreonButton2"
        Me.AreonButton2.OverImage = CType(resources.GetObject("AreonButton2.OverImage"), System.Drawing.Image)
        Me.AreonButton2.Size = New System.Drawing.Size(87, 25)
        Me.AreonButton2.TabIndex = 39
        Me.AreonButton2.Text = "Get Current"
        Me.AreonButton2.UpImage = CType(resources.GetObject("AreonButton2.UpImage"), System.Drawing.Image)
        Me.AreonButton2.UseVisualStyleBackColor = False
        '
        'AreonButton4
        '
        Me.AreonButton4.BackColor = System.Drawing.Color.Transparent
        Me.AreonButton4.BackgroundImage = CType(resources.GetObject("AreonButton4.BackgroundImage"), System.Drawing.Image)
        Me.AreonButton4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AreonButton4.DownImage = CType(resources.GetObject("AreonButton4.DownImage"), System.Drawing.Image)
        Me.AreonButton4.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.AreonButton4.FlatAppearance.BorderSize = 0
        Me.AreonButton4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.AreonButton4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.AreonButton4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AreonButton4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AreonButton4.ForeColor = System.Drawing.Color.DimGray
        Me.AreonButton4.Location = New System.Drawing.Point(390, 94)
        Me.AreonButton4.Name = "AreonButton4"
        Me.AreonButton4.OverImage = CType(resources.GetObject("AreonButton4.OverImage"), System.Drawing.Image)
        Me.AreonButton4.Size = New System.Drawing.Size(79, 27)
        Me.AreonButton4.TabIndex = 41
        Me.AreonButton4.Text = "Lock"
        Me.AreonButton4.UpImage = CType(resources.GetObject("AreonButton4.UpImage"), System.Drawing.Image)
        Me.AreonButton4.UseVisualStyleBackColor = False
        '
        'TextBoxX1
        '
        Me.TextBoxX1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TextBoxX1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.AllUrl
        Me.TextBoxX1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.TextBoxX1.Border.BackColorGradientAngle = 93
        Me.TextBoxX1.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.TextBoxX1.Border.Class = "TextBoxBorder"
        Me.TextBoxX1.Border.CornerDiameter = 2
        Me.TextBoxX1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX1.Border.CornerTypeBottomLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX1.Border.CornerTypeBottomRight = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX1.Border.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX1.Border.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX1.Border.TextShadowColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBoxX1.Border.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.TextBoxX1.FocusHighlightColor = System.Drawing.Color.Empty
        Me.TextBoxX1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBoxX1.Location = New System.Drawing.Point(9, 25)
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxX1.Size = New System.Drawing.Size(460, 27)
        Me.TextBoxX1.TabIndex = 42
        Me.TextBoxX1.WatermarkFont = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Italic)
        Me.TextBoxX1.WatermarkText = "Password..."
        '
        'PasswordCheck
        '
        Me.PasswordCheck.AutoSize = True
        Me.PasswordCheck.Location = New System.Drawing.Point(9, 99)
        Me.PasswordCheck.Name = "PasswordCheck"
        Me.PasswordCheck.Size = New System.Drawing.Size(116, 17)
        Me.PasswordCheck.TabIndex = 44
        Me.PasswordCheck.Text = "PasswordCheck"
        Me.PasswordCheck.UseVisualStyleBackColor = True
        Me.PasswordCheck.Visible = False
        '
        'PasswordScreen
        '
        Me.PasswordScreen.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PasswordScreen.Controls.Add(Me.HintLabel)
        Me.PasswordScreen.Controls.Add(Me.Label5)
        Me.PasswordScreen.Controls.Add(Me.Label4)
        Me.PasswordScreen.Controls.Add(Me.Label3)
        Me.PasswordScreen.Controls.Add(Me.AreonButton6)
        Me.PasswordScreen.Controls.Add(Me.AreonButton5)
        Me.PasswordScreen.Controls.Add(Me.TextBoxX3)
        Me.PasswordScreen.Controls.Add(Me.Label2)
        Me.PasswordScreen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PasswordScreen.Location = New System.Drawing.Point(0, 25)
        Me.PasswordScreen.Name = "PasswordScreen"
        Me.PasswordScreen.Size = New System.Drawing.Size(505, 442)
        Me.PasswordScreen.TabIndex = 45
        Me.PasswordScreen.Visible = False
        '
        'HintLabel
        '
        Me.HintLabel.AutoSize = True
        Me.HintLabel.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.HintLabel.ForeColor = System.Drawing.Color.Silver
        Me.HintLabel.Location = New System.Drawing.Point(104, 244)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(106, 13)
        Me.HintLabel.TabIndex = 45
        Me.HintLabel.Text = "Enter Hint Here!!!"
        Me.HintLabel.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label5.ForeColor = System.Drawing.Color.Silver
        Me.Label5.Location = New System.Drawing.Point(104, 227)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Hint:"
        Me.Label5.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(361, 264)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "listcount"
        Me.Label4.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(104, 139)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 13)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "*Wrong Password"
        Me.Label3.Visible = False
        '
        'AreonButton6
        '
        Me.AreonButton6.BackColor = System.Drawing.Color.Transparent
        Me.AreonButton6.BackgroundImage = CType(resources.GetObject("AreonButton6.BackgroundImage"), System.Drawing.Image)
        Me.AreonButton6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AreonButton6.DownImage = CType(resources.GetObject("AreonButton6.DownImage"), System.Drawing.Image)
        Me.AreonButton6.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.AreonButton6.FlatAppearance.BorderSize = 0
        Me.AreonButton6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.AreonButton6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.AreonButton6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AreonButton6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AreonButton6.ForeColor = System.Drawing.Color.DimGray
        Me.AreonButton6.Location = New System.Drawing.Point(107, 194)
        Me.AreonButton6.Name = "AreonButton6"
        Me.AreonButton6.OverImage = CType(resources.GetObject("AreonButton6.OverImage"), System.Drawing.Image)
        Me.AreonButton6.Size = New System.Drawing.Size(87, 25)
        Me.AreonButton6.TabIndex = 41
        Me.AreonButton6.Text = "Cancel"
        Me.AreonButton6.UpImage = CType(resources.GetObject("AreonButton6.UpImage"), System.Drawing.Image)
        Me.AreonButton6.UseVisualStyleBackColor = False
        '
        'AreonButton5
        '
        Me.AreonButton5.BackColor = System.Drawing.Color.Transparent
        Me.AreonButton5.BackgroundImage = CType(resources.GetObject("AreonButton5.BackgroundImage"), System.Drawing.Image)
        Me.AreonButton5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AreonButton5.DownImage = CType(resources.GetObject("AreonButton5.DownImage"), System.Drawing.Image)
        Me.AreonButton5.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.AreonButton5.FlatAppearance.BorderSize = 0
        Me.AreonButton5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.AreonButton5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.AreonButton5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AreonButton5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AreonButton5.ForeColor = System.Drawing.Color.DimGray
        Me.AreonButton5.Location = New System.Drawing.Point(315, 194)
        Me.AreonButton5.Name = "AreonButton5"
        Me.AreonButton5.OverImage = CType(resources.GetObject("AreonButton5.OverImage"), System.Drawing.Image)
        Me.AreonButton5.Size = New System.Drawing.Size(87, 25)
        Me.AreonButton5.TabIndex = 40
        Me.AreonButton5.Text = "OK"
        Me.AreonButton5.UpImage = CType(resources.GetObject("AreonButton5.UpImage"), System.Drawing.Image)
        Me.AreonButton5.UseVisualStyleBackColor = False
        '
        'TextBoxX3
        '
        Me.TextBoxX3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX3.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX3.Border.BackColor = System.Drawing.Color.White
        Me.TextBoxX3.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TextBoxX3.Border.Class = "TextBoxBorder"
        Me.TextBoxX3.Border.CornerDiameter = 2
        Me.TextBoxX3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX3.ButtonCustom.Image = My.Resources.Resources.icon_padlock_icon
        Me.TextBoxX3.ButtonCustom.Text = "Trusted Site"
        Me.TextBoxX3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX3.ForeColor = System.Drawing.Color.DimGray
        Me.TextBoxX3.Location = New System.Drawing.Point(107, 155)
        Me.TextBoxX3.Name = "TextBoxX3"
        Me.TextBoxX3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxX3.Size = New System.Drawing.Size(295, 23)
        Me.TextBoxX3.TabIndex = 28
        Me.TextBoxX3.WatermarkColor = System.Drawing.Color.DimGray
        Me.TextBoxX3.WatermarkFont = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 13.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(167, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(169, 22)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Enter Password"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxX2)
        Me.GroupBox1.Controls.Add(Me.PasswordCheck)
        Me.GroupBox1.Controls.Add(Me.TextBoxX1)
        Me.GroupBox1.Controls.Add(Me.AreonButton4)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.GroupBox1.ForeColor = System.Drawing.Color.DimGray
        Me.GroupBox1.Location = New System.Drawing.Point(12, 324)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 131)
        Me.GroupBox1.TabIndex = 46
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Password Protect"
        '
        'TextBoxX2
        '
        Me.TextBoxX2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TextBoxX2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.AllUrl
        Me.TextBoxX2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.TextBoxX2.Border.BackColorGradientAngle = 93
        Me.TextBoxX2.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.TextBoxX2.Border.Class = "TextBoxBorder"
        Me.TextBoxX2.Border.CornerDiameter = 2
        Me.TextBoxX2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX2.Border.CornerTypeBottomLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX2.Border.CornerTypeBottomRight = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX2.Border.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX2.Border.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX2.Border.TextShadowColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBoxX2.Border.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.TextBoxX2.FocusHighlightColor = System.Drawing.Color.Empty
        Me.TextBoxX2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBoxX2.Location = New System.Drawing.Point(9, 59)
        Me.TextBoxX2.Name = "TextBoxX2"
        Me.TextBoxX2.Size = New System.Drawing.Size(460, 27)
        Me.TextBoxX2.TabIndex = 43
        Me.TextBoxX2.WatermarkFont = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Italic)
        Me.TextBoxX2.WatermarkText = "Password Hint..."
        '
        'BlockUrls
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(505, 467)
        Me.ControlBox = False
        Me.Controls.Add(Me.PasswordScreen)
        Me.Controls.Add(Me.AreonButton2)
        Me.Controls.Add(Me.GlassButton8)
        Me.Controls.Add(Me.TextBoxX4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(521, 483)
        Me.MinimumSize = New System.Drawing.Size(521, 483)
        Me.Name = "BlockUrls"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.PasswordScreen.ResumeLayout(False)
        Me.PasswordScreen.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxX4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents AreonButton1 As AreonControls.AreonButton
    Friend WithEvents GlassButton8 As AreonControls.AreonButton
    Friend WithEvents AreonButton2 As AreonControls.AreonButton
    Friend WithEvents AreonButton3 As AreonControls.AreonButton
    Friend WithEvents AreonButton4 As AreonControls.AreonButton
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PasswordCheck As System.Windows.Forms.CheckBox
    Friend WithEvents PasswordScreen As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxX3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents AreonButton6 As AreonControls.AreonButton
    Friend WithEvents AreonButton5 As AreonControls.AreonButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxX2 As DevComponents.DotNetBar.Controls.TextBoxX
End Class
