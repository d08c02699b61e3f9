Partial Class MelreRia
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MelreRia))
        Me.Panel9.Size = New System.Drawing.Size(1000, 173)
        Me.Panel9.TabIndex = 31
        '
        'ListBox1
        '
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ListBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 14
        Me.ListBox1.Location = New System.Drawing.Point(0, 80)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(1000, 552)
        Me.ListBox1.TabIndex = 18
        '
        'Panel4
        '
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 50)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1000, 30)
        Me.Panel4.TabIndex = 24
        '
        'Panel11
        '
        Me.Panel11.BackgroundImage = CType(resources.GetObject("Panel11.BackgroundImage"), System.Drawing.Image)
        Me.Panel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel11.Controls.Add(Me.GlassButton1)
        Me.Panel11.Controls.Add(Me.Removebookmarkbtn)
        Me.Panel11.Controls.Add(Me.GlassButton2)
        Me.Panel11.Controls.Add(Me.Addbookmarkbtn)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(0, 20)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(1000, 30)
        Me.Panel11.TabIndex = 23
        '
        'GlassButton1
        '
        Me.GlassButton1.AlternativeFocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GlassButton1.AnimateGlow = True
        Me.GlassButton1.BackColor = System.Drawing.Color.White
        Me.GlassButton1.CornerRadius = 1
        Me.GlassButton1.ForeColor = System.Drawing.Color.DimGray
        Me.GlassButton1.GlowColor = System.Drawing.Color.WhiteSmoke
        Me.GlassButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GlassButton1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GlassButton1.InnerBorderColor = System.Drawing.Color.White
        Me.GlassButton1.Location = New System.Drawing.Point(125, 0)
        Me.GlassButton1.Name = "GlassButton1"
        Me.GlassButton1.OuterBorderColor = System.Drawing.Color.Transparent
        Me.GlassButton1.Size = New System.Drawing.Size(62, 25)
        Me.GlassButton1.SpecialSymbol = EnhancedGlassButton.GlassButton.SpecialSymbols.DropDownArrow
        Me.GlassButton1.SpecialSymbolColor = System.Drawing.Color.DimGray
        Me.GlassButton1.TabIndex = 23
        Me.GlassButton1.Text = "Clear"
        Me.GlassButton1.ToolTipText = "Remove All Bookmarks"
        '
        'Removebookmarkbtn
        '
        Me.Removebookmarkbtn.AlternativeFocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Removebookmarkbtn.AnimateGlow = True
        Me.Removebookmarkbtn.BackColor = System.Drawing.Color.White
        Me.Removebookmarkbtn.CornerRadius = 1
        Me.Removebookmarkbtn.ForeColor = System.Drawing.Color.DimGray
        Me.Removebookmarkbtn.GlowColor = System.Drawing.Color.WhiteSmoke
        Me.Removebookmarkbtn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Removebookmarkbtn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Removebookmarkbtn.InnerBorderColor = System.Drawing.Color.White
        Me.Removebookmarkbtn.Location = New System.Drawing.Point(62, 0)
        Me.Removebookmarkbtn.Name = "Removebookmarkbtn"
        Me.Removebookmarkbtn.OuterBorderColor = System.Drawing.Color.Transparent
        Me.Removebookmarkbtn.Size = New System.Drawing.Size(63, 25)
        Me.Removebookmarkbtn.SpecialSymbol = EnhancedGlassButton.GlassButton.SpecialSymbols.DropDownArrow
        Me.Removebookmarkbtn.SpecialSymbolColor = System.Drawing.Color.DimGray
        Me.Removebookmarkbtn.TabIndex = 20
        Me.Removebookmarkbtn.Text = "Remove"
        Me.Removebookmarkbtn.ToolTipText = "Remove Selected Bookmark"
        '
        'GlassButton2
        '
        Me.GlassButton2.AlternativeFocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GlassButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GlassButton2.AnimateGlow = True
        Me.GlassButton2.BackColor = System.Drawing.Color.White
        Me.GlassButton2.CornerRadius = 1
        Me.GlassButton2.ForeColor = System.Drawing.Color.DimGray
        Me.GlassButton2.GlowColor = System.Drawing.Color.WhiteSmoke
        Me.GlassButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GlassButton2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GlassButton2.InnerBorderColor = System.Drawing.Color.White
        Me.GlassButton2.Location = New System.Drawing.Point(949, 0)
        Me.GlassButton2.Name = "GlassButton2"
        Me.GlassButton2.OuterBorderColor = System.Drawing.Color.Transparent
        Me.GlassButton2.Size = New System.Drawing.Size(49, 25)
        Me.GlassButton2.SpecialSymbol = EnhancedGlassButton.GlassButton.SpecialSymbols.DropDownArrow
        Me.GlassButton2.SpecialSymbolColor = System.Drawing.Color.DimGray
        Me.GlassButton2.TabIndex = 26
        Me.GlassButton2.Text = "Exit"
        Me.GlassButton2.ToolTipText = "Exit the Bookmarks Manager"
        '
        'Addbookmarkbtn
        '
        Me.Addbookmarkbtn.AlternativeFocusBorderColor = System.Drawing.Color.WhiteSmoke
        Me.Addbookmarkbtn.AnimateGlow = True
        Me.Addbookmarkbtn.BackColor = System.Drawing.Color.White
        Me.Addbookmarkbtn.CornerRadius = 1
        Me.Addbookmarkbtn.ForeColor = System.Drawing.Color.DimGray
        Me.Addbookmarkbtn.GlowColor = System.Drawing.Color.WhiteSmoke
        Me.Addbookmarkbtn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Addbookmarkbtn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Addbookmarkbtn.InnerBorderColor = System.Drawing.Color.White
        Me.Addbookmarkbtn.Location = New System.Drawing.Point(0, 0)
        Me.Addbookmarkbtn.Name = "Addbookmarkbtn"
        Me.Addbookmarkbtn.OuterBorderColor = System.Drawing.Color.Transparent
        Me.Addbookmarkbtn.Size = New System.Drawing.Size(62, 25)
        Me.Addbookmarkbtn.SpecialSymbol = EnhancedGlassButton.GlassButton.SpecialSymbols.DropDownArrow
        Me.Addbookmarkbtn.SpecialSymbolColor = System.Drawing.Color.DimGray
        Me.Addbookmarkbtn.TabIndex = 19
        Me.Addbookmarkbtn.Text = "Add"
        Me.Addbookmarkbtn.ToolTipText = "Add Bookmark"
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.White
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Silver
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.Gray)
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'ButtonItem1
        '
        Me.ButtonItem1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem1.ForeColor = System.Drawing.Color.White
        Me.ButtonItem1.HotFontUnderline = True
        Me.ButtonItem1.HotForeColor = System.Drawing.SystemColors.ControlDark
        Me.ButtonItem1.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.ButtonItem1.Image = CType(resources.GetObject("ButtonItem1.Image"), System.Drawing.Image)
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.ButtonItem1.Text = "News"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem2.ForeColor = System.Drawing.Color.White
        Me.ButtonItem2.HotFontUnderline = True
        Me.ButtonItem2.HotForeColor = System.Drawing.SystemColors.ControlDark
        Me.ButtonItem2.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.ButtonItem2.Image = CType(resources.GetObject("ButtonItem2.Image"), System.Drawing.Image)
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.ButtonItem2.Text = "Weather"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem3.ForeColor = System.Drawing.Color.White
        Me.ButtonItem3.HotFontUnderline = True
        Me.ButtonItem3.HotForeColor = System.Drawing.SystemColors.ControlDark
        Me.ButtonItem3.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.ButtonItem3.Image = CType(resources.GetObject("ButtonItem3.Image"), System.Drawing.Image)
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.ButtonItem3.Text = "Mail"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem4.ForeColor = System.Drawing.Color.White
        Me.ButtonItem4.HotFontUnderline = True
        Me.ButtonItem4.HotForeColor = System.Drawing.SystemColors.ControlDark
        Me.ButtonItem4.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.ButtonItem4.Image = CType(resources.GetObject("ButtonItem4.Image"), System.Drawing.Image)
        Me.ButtonItem4.ImageFixedSize = New System.Drawing.Size(23, 22)
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.ButtonItem4.Text = "Search"
        '
        'ButtonItem8
        '
        Me.ButtonItem8.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem8.FixedSize = New System.Drawing.Size(0, 22)
        Me.ButtonItem8.ForeColor = System.Drawing.Color.White
        Me.ButtonItem8.HotFontUnderline = True
        Me.ButtonItem8.HotForeColor = System.Drawing.SystemColors.ControlDark
        Me.ButtonItem8.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.ButtonItem8.Name = "ButtonItem8"
        Me.ButtonItem8.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.ButtonItem8.Text = "Search Settings"
        '
        'ButtonItem7
        '
        Me.ButtonItem7.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem7.FixedSize = New System.Drawing.Size(0, 22)
        Me.ButtonItem7.ForeColor = System.Drawing.Color.White
        Me.ButtonItem7.HotFontUnderline = True
        Me.ButtonItem7.HotForeColor = System.Drawing.SystemColors.ControlDark
        Me.ButtonItem7.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.ButtonItem7.Name = "ButtonItem7"
        Me.ButtonItem7.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.ButtonItem7.Text = "Mail Settings"
        '
        'ButtonItem6
        '
        Me.ButtonItem6.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem6.FixedSize = New System.Drawing.Size(0, 22)
        Me.ButtonItem6.ForeColor = System.Drawing.Color.White
        Me.ButtonItem6.HotFontUnderline = True
        Me.ButtonItem6.HotForeColor = System.Drawing.SystemColors.ControlDark
        Me.ButtonItem6.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.ButtonItem6.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.ButtonItem6.Text = "Location Settings"
        '
        'ExplorerBarGroupItem2
        '
        Me.ExplorerBarGroupItem2.BackStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem2.BackStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem2.BackStyle.BorderBottomColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem2.BackStyle.BorderBottomWidth = 1
        Me.ExplorerBarGroupItem2.BackStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem2.BackStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem2.BackStyle.BorderLeftColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem2.BackStyle.BorderLeftWidth = 1
        Me.ExplorerBarGroupItem2.BackStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem2.BackStyle.BorderRightColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem2.BackStyle.BorderRightWidth = 1
        Me.ExplorerBarGroupItem2.BackStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem2.BackStyle.BorderTopColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem2.BackStyle.BorderTopWidth = 1
        Me.ExplorerBarGroupItem2.BackStyle.Class = ""
        Me.ExplorerBarGroupItem2.BackStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem2.BackStyle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExplorerBarGroupItem2.BackStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem2.BackStyle.TextShadowColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExplorerBarGroupItem2.BackStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.ExplorerBarGroupItem2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExplorerBarGroupItem2.DropShadow = False
        Me.ExplorerBarGroupItem2.ExpandBackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem2.ExpandBorderColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem2.ExpandForeColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem2.ExpandHotBackColor = System.Drawing.SystemColors.Window
        Me.ExplorerBarGroupItem2.ExpandHotBorderColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem2.ExpandHotForeColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem2.Name = "ExplorerBarGroupItem2"
        Me.ExplorerBarGroupItem2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem6, Me.ButtonItem7, Me.ButtonItem8})
        Me.ExplorerBarGroupItem2.Text = "Settings"
        Me.ExplorerBarGroupItem2.TitleHotStyle.Class = ""
        Me.ExplorerBarGroupItem2.TitleHotStyle.CornerDiameter = 3
        Me.ExplorerBarGroupItem2.TitleHotStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem2.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem2.TitleStyle.Class = ""
        Me.ExplorerBarGroupItem2.TitleStyle.CornerDiameter = 3
        Me.ExplorerBarGroupItem2.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem2.TitleStyle.CornerTypeBottomLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem2.TitleStyle.CornerTypeBottomRight = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem2.TitleStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem2.TitleStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem2.TitleStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem2.TitleStyle.TextShadowColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExplorerBarGroupItem2.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        '
        'ExplorerBarGroupItem1
        '
        Me.ExplorerBarGroupItem1.BackStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem1.BackStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem1.BackStyle.BorderBottomColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem1.BackStyle.BorderBottomWidth = 1
        Me.ExplorerBarGroupItem1.BackStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem1.BackStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem1.BackStyle.BorderLeftColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem1.BackStyle.BorderLeftWidth = 1
        Me.ExplorerBarGroupItem1.BackStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem1.BackStyle.BorderRightColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem1.BackStyle.BorderRightWidth = 1
        Me.ExplorerBarGroupItem1.BackStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem1.BackStyle.BorderTopColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem1.BackStyle.BorderTopWidth = 1
        Me.ExplorerBarGroupItem1.BackStyle.Class = ""
        Me.ExplorerBarGroupItem1.BackStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem1.BackStyle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExplorerBarGroupItem1.BackStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem1.BackStyle.TextShadowColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExplorerBarGroupItem1.BackStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.ExplorerBarGroupItem1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExplorerBarGroupItem1.DropShadow = False
        Me.ExplorerBarGroupItem1.ExpandBackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem1.ExpandBorderColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem1.Expanded = True
        Me.ExplorerBarGroupItem1.ExpandForeColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem1.ExpandHotBackColor = System.Drawing.SystemColors.Window
        Me.ExplorerBarGroupItem1.ExpandHotBorderColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem1.ExpandHotForeColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem1.Name = "ExplorerBarGroupItem1"
        Me.ExplorerBarGroupItem1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem2, Me.ButtonItem3, Me.ButtonItem4})
        Me.ExplorerBarGroupItem1.Text = "Welcome, "
        Me.ExplorerBarGroupItem1.TitleHotStyle.Class = ""
        Me.ExplorerBarGroupItem1.TitleHotStyle.CornerDiameter = 3
        Me.ExplorerBarGroupItem1.TitleHotStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem1.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem1.TitleStyle.Class = ""
        Me.ExplorerBarGroupItem1.TitleStyle.CornerDiameter = 3
        Me.ExplorerBarGroupItem1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem1.TitleStyle.CornerTypeBottomLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem1.TitleStyle.CornerTypeBottomRight = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem1.TitleStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem1.TitleStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem1.TitleStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem1.TitleStyle.TextShadowColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExplorerBarGroupItem1.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        '
        'ExplorerBar1
        '
        Me.ExplorerBar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.ExplorerBar1.BackColor = System.Drawing.SystemColors.Control
        Me.ExplorerBar1.BackStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ExplorerBar1.BackStyle.BackColorGradientAngle = 90
        Me.ExplorerBar1.BackStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExplorerBar1.BackStyle.Class = ""
        Me.ExplorerBar1.BackStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBar1.ColorScheme.BarBackground = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.BarBackground2 = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.BarCaptionBackground = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.BarCaptionBackground2 = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.BarCaptionInactiveBackground = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.BarCaptionInactiveBackground2 = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.BarDockedBorder = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.BarFloatingBorder = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.BarPopupBackground = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.BarPopupBorder = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.BarStripeColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.CustomizeBackground = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.CustomizeBackground2 = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.CustomizeText = System.Drawing.Color.White
        Me.ExplorerBar1.ColorScheme.DockSiteBackColor = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.DockSiteBackColor2 = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.ExplorerBarBackground = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.ExplorerBarBackground2 = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.ItemBackground = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.ItemCheckedBackground = System.Drawing.Color.White
        Me.ExplorerBar1.ColorScheme.ItemCheckedBackground2 = System.Drawing.Color.White
        Me.ExplorerBar1.ColorScheme.ItemCheckedBorder = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.ItemCheckedText = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.ItemDesignTimeBorder = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.ItemDisabledBackground = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.ItemDisabledText = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.ItemExpandedBackground = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.ItemExpandedBackground2 = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.ItemExpandedBorder = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.ItemExpandedText = System.Drawing.Color.White
        Me.ExplorerBar1.ColorScheme.ItemHotBackground = System.Drawing.Color.White
        Me.ExplorerBar1.ColorScheme.ItemHotBackground2 = System.Drawing.Color.White
        Me.ExplorerBar1.ColorScheme.ItemHotBorder = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.ItemHotText = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.ItemPressedBackground = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.ItemPressedBackground2 = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.ItemPressedBorder = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.ItemPressedText = System.Drawing.Color.White
        Me.ExplorerBar1.ColorScheme.ItemSeparator = System.Drawing.Color.White
        Me.ExplorerBar1.ColorScheme.ItemSeparatorShade = System.Drawing.Color.White
        Me.ExplorerBar1.ColorScheme.ItemText = System.Drawing.Color.White
        Me.ExplorerBar1.ColorScheme.MenuBackground = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.MenuBarBackground = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.MenuSide = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.MenuSide2 = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.MenuUnusedSide = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.MenuUnusedSide2 = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.PanelBackground = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.PanelBackground2 = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.PanelBorder = System.Drawing.Color.FromArgb(CType(CType(14, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExplorerBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ExplorerBar1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExplorerBar1.GroupImages = Nothing
        Me.ExplorerBar1.Groups.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ExplorerBarGroupItem1, Me.ExplorerBarGroupItem2})
        Me.ExplorerBar1.Images = Nothing
        Me.ExplorerBar1.Location = New System.Drawing.Point(0, 56)
        Me.ExplorerBar1.Name = "ExplorerBar1"
        Me.ExplorerBar1.Size = New System.Drawing.Size(200, 662)
        Me.ExplorerBar1.StockStyle = DevComponents.DotNetBar.eExplorerBarStockStyle.Custom
        Me.ExplorerBar1.TabIndex = 24
        Me.ExplorerBar1.Text = "ExplorerBar1"
        '
        'ButtonItem5
        '
        Me.ButtonItem5.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem5.FixedSize = New System.Drawing.Size(0, 22)
        Me.ButtonItem5.ForeColor = System.Drawing.Color.White
        Me.ButtonItem5.HotFontUnderline = True
        Me.ButtonItem5.HotForeColor = System.Drawing.SystemColors.ControlDark
        Me.ButtonItem5.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.ButtonItem5.Text = "News Settings"
        '
        'PrintSettings
        '
        Me.PrintSettings.CanvasColor = System.Drawing.SystemColors.Control
        Me.PrintSettings.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PrintSettings.Controls.Add(Me.PicBox)
        Me.PrintSettings.Controls.Add(Me.Panel34)
        Me.PrintSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintSettings.ExpandButtonVisible = False
        Me.PrintSettings.Location = New System.Drawing.Point(0, 0)
        Me.PrintSettings.Name = "PrintSettings"
        Me.PrintSettings.Size = New System.Drawing.Size(999, 662)
        Me.PrintSettings.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PrintSettings.Style.BackColor1.Color = System.Drawing.Color.Black
        Me.PrintSettings.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PrintSettings.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Center
        Me.PrintSettings.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PrintSettings.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PrintSettings.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PrintSettings.Style.GradientAngle = 90
        Me.PrintSettings.TabIndex = 19
        Me.PrintSettings.TitleHeight = 27
        Me.PrintSettings.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.PrintSettings.TitleStyle.BackColor1.Color = System.Drawing.Color.WhiteSmoke
        Me.PrintSettings.TitleStyle.BackColor2.Color = System.Drawing.Color.White
        Me.PrintSettings.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.MiddleRight
        Me.PrintSettings.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.BottomLine
        Me.PrintSettings.TitleStyle.BorderColor.Color = System.Drawing.Color.Transparent
        Me.PrintSettings.TitleStyle.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintSettings.TitleStyle.ForeColor.Color = System.Drawing.Color.Gray
        Me.PrintSettings.TitleStyle.GradientAngle = 90
        Me.PrintSettings.TitleText = "   "
        Me.PrintSettings.Visible = False
        '
        'PicBox
        '
        Me.PicBox.Controls.Add(Me.ReflectionImage1)
        Me.PicBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PicBox.Location = New System.Drawing.Point(0, 57)
        Me.PicBox.Name = "PicBox"
        Me.PicBox.Size = New System.Drawing.Size(999, 605)
        Me.PicBox.TabIndex = 25
        '
        'ReflectionImage1
        '
        Me.ReflectionImage1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReflectionImage1.BackgroundImage = CType(resources.GetObject("ReflectionImage1.BackgroundImage"), System.Drawing.Image)
        Me.ReflectionImage1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ReflectionImage1.InitialImage = CType(resources.GetObject("ReflectionImage1.InitialImage"), System.Drawing.Image)
        Me.ReflectionImage1.Location = New System.Drawing.Point(35, 11)
        Me.ReflectionImage1.Margin = New System.Windows.Forms.Padding(30, 3, 30, 3)
        Me.ReflectionImage1.Name = "ReflectionImage1"
        Me.ReflectionImage1.Size = New System.Drawing.Size(929, 582)
        Me.ReflectionImage1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ReflectionImage1.TabIndex = 24
        Me.ReflectionImage1.TabStop = False
        '
        'Panel34
        '
        Me.Panel34.BackgroundImage = CType(resources.GetObject("Panel34.BackgroundImage"), System.Drawing.Image)
        Me.Panel34.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel34.Controls.Add(Me.GlassButton7)
        Me.Panel34.Controls.Add(Me.GlassButton3)
        Me.Panel34.Controls.Add(Me.TextBoxX3)
        Me.Panel34.Controls.Add(Me.GlassButton5)
        Me.Panel34.Controls.Add(Me.GlassButton6)
        Me.Panel34.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel34.Location = New System.Drawing.Point(0, 27)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(999, 30)
        Me.Panel34.TabIndex = 23
        '
        'GlassButton7
        '
        Me.GlassButton7.AlternativeFocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GlassButton7.AnimateGlow = True
        Me.GlassButton7.BackColor = System.Drawing.Color.White
        Me.GlassButton7.CornerRadius = 1
        Me.GlassButton7.ForeColor = System.Drawing.Color.DimGray
        Me.GlassButton7.GlowColor = System.Drawing.Color.WhiteSmoke
        Me.GlassButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GlassButton7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GlassButton7.InnerBorderColor = System.Drawing.Color.White
        Me.GlassButton7.Location = New System.Drawing.Point(130, 0)
        Me.GlassButton7.Name = "GlassButton7"
        Me.GlassButton7.OuterBorderColor = System.Drawing.Color.Transparent
        Me.GlassButton7.Size = New System.Drawing.Size(58, 25)
        Me.GlassButton7.SpecialSymbol = EnhancedGlassButton.GlassButton.SpecialSymbols.DropDownArrow
        Me.GlassButton7.SpecialSymbolColor = System.Drawing.Color.DimGray
        Me.GlassButton7.TabIndex = 29
        Me.GlassButton7.Text = "Zoom -"
        Me.GlassButton7.ToolTipText = "Zoom Out"
        '
        'GlassButton3
        '
        Me.GlassButton3.AlternativeFocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GlassButton3.AnimateGlow = True
        Me.GlassButton3.BackColor = System.Drawing.Color.White
        Me.GlassButton3.CornerRadius = 1
        Me.GlassButton3.ForeColor = System.Drawing.Color.DimGray
        Me.GlassButton3.GlowColor = System.Drawing.Color.WhiteSmoke
        Me.GlassButton3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GlassButton3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GlassButton3.InnerBorderColor = System.Drawing.Color.White
        Me.GlassButton3.Location = New System.Drawing.Point(72, 0)
        Me.GlassButton3.Name = "GlassButton3"
        Me.GlassButton3.OuterBorderColor = System.Drawing.Color.Transparent
        Me.GlassButton3.Size = New System.Drawing.Size(58, 25)
        Me.GlassButton3.SpecialSymbol = EnhancedGlassButton.GlassButton.SpecialSymbols.DropDownArrow
        Me.GlassButton3.SpecialSymbolColor = System.Drawing.Color.DimGray
        Me.GlassButton3.TabIndex = 28
        Me.GlassButton3.Text = "Zoom +"
        Me.GlassButton3.ToolTipText = "Zoom in"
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
        Me.TextBoxX3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TextBoxX3.ButtonCustom.Image = Global.MelreRia.My.Resources.Resources.icon_padlock_icon
        Me.TextBoxX3.ButtonCustom.Text = "Trusted Site"
        Me.TextBoxX3.ContextMenuStrip = Me.CustomizableContextMenuStrip2
        Me.TextBoxX3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX3.ForeColor = System.Drawing.Color.DimGray
        Me.TextBoxX3.Location = New System.Drawing.Point(199, 2)
        Me.TextBoxX3.Name = "TextBoxX3"
        Me.TextBoxX3.ReadOnly = True
        Me.TextBoxX3.Size = New System.Drawing.Size(727, 23)
        Me.TextBoxX3.TabIndex = 27
        Me.TextBoxX3.WatermarkColor = System.Drawing.Color.DimGray
        Me.TextBoxX3.WatermarkFont = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'GlassButton5
        '
        Me.GlassButton5.AlternativeFocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GlassButton5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GlassButton5.AnimateGlow = True
        Me.GlassButton5.BackColor = System.Drawing.Color.White
        Me.GlassButton5.CornerRadius = 1
        Me.GlassButton5.ForeColor = System.Drawing.Color.DimGray
        Me.GlassButton5.GlowColor = System.Drawing.Color.WhiteSmoke
        Me.GlassButton5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GlassButton5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GlassButton5.InnerBorderColor = System.Drawing.Color.White
        Me.GlassButton5.Location = New System.Drawing.Point(934, 0)
        Me.GlassButton5.Name = "GlassButton5"
        Me.GlassButton5.OuterBorderColor = System.Drawing.Color.Transparent
        Me.GlassButton5.Size = New System.Drawing.Size(65, 25)
        Me.GlassButton5.SpecialSymbol = EnhancedGlassButton.GlassButton.SpecialSymbols.DropDownArrow
        Me.GlassButton5.SpecialSymbolColor = System.Drawing.Color.DimGray
        Me.GlassButton5.TabIndex = 26
        Me.GlassButton5.Text = "Back >>"
        Me.GlassButton5.ToolTipText = "Exit the Print Manager"
        '
        'GlassButton6
        '
        Me.GlassButton6.AlternativeFocusBorderColor = System.Drawing.Color.WhiteSmoke
        Me.GlassButton6.AnimateGlow = True
        Me.GlassButton6.BackColor = System.Drawing.Color.White
        Me.GlassButton6.CornerRadius = 1
        Me.GlassButton6.ForeColor = System.Drawing.Color.DimGray
        Me.GlassButton6.GlowColor = System.Drawing.Color.WhiteSmoke
        Me.GlassButton6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GlassButton6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GlassButton6.InnerBorderColor = System.Drawing.Color.White
        Me.GlassButton6.Location = New System.Drawing.Point(1, 0)
        Me.GlassButton6.Name = "GlassButton6"
        Me.GlassButton6.OuterBorderColor = System.Drawing.Color.Transparent
        Me.GlassButton6.Size = New System.Drawing.Size(55, 25)
        Me.GlassButton6.SpecialSymbol = EnhancedGlassButton.GlassButton.SpecialSymbols.DropDownArrow
        Me.GlassButton6.SpecialSymbolColor = System.Drawing.Color.DimGray
        Me.GlassButton6.TabIndex = 19
        Me.GlassButton6.Text = "Print"
        Me.GlassButton6.ToolTipText = "Print the webpage"
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuperTooltip1.ShowTooltipImmediately = True
        '
        'Bookmarks
        '
        Me.Bookmarks.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bookmarks.CanvasColor = System.Drawing.SystemColors.Control
        Me.Bookmarks.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bookmarks.Controls.Add(Me.panelbookmarksin)
        Me.Bookmarks.Location = New System.Drawing.Point(-1, 0)
        Me.Bookmarks.Name = "Bookmarks"
        Me.Bookmarks.Size = New System.Drawing.Size(1000, 662)
        Me.Bookmarks.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Bookmarks.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.Bookmarks.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.Bookmarks.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Bookmarks.Style.BorderColor.Color = System.Drawing.Color.White
        Me.Bookmarks.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.Bookmarks.Style.GradientAngle = 90
        Me.Bookmarks.TabIndex = 20
        Me.Bookmarks.TitleHeight = 30
        Me.Bookmarks.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.Bookmarks.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.Bookmarks.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.Bookmarks.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.BottomLine
        Me.Bookmarks.TitleStyle.BorderColor.Color = System.Drawing.Color.White
        Me.Bookmarks.TitleStyle.Font = New System.Drawing.Font("Arial", 11.25!)
        Me.Bookmarks.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Bookmarks.TitleStyle.GradientAngle = 90
        Me.Bookmarks.TitleText = "Bookmarks"
        Me.Bookmarks.Visible = False
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 500
        '
        'MelreRia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(999, 662)
        Me.Controls.Add(Me.PrintSettings)
        Me.Controls.Add(Me.Bookmarks)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(925, 700)
        Me.Name = "MelreRia"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MelreRia"
        Me.Panel1.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.SettingsPanel.ResumeLayout(False)
        Me.SettingsTab.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.CustomizableContextMenuStrip2.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPreview.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CustomizableContextMenuStrip3.ResumeLayout(False)
        Me.CustomizableMenuStrip1.ResumeLayout(False)
        Me.CustomizableMenuStrip1.PerformLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.CustomizableContextMenuStrip1.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelbookmarksin.ResumeLayout(False)
        Me.Addbookmarkpanel.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        CType(Me.ExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PrintSettings.ResumeLayout(False)
        Me.PicBox.ResumeLayout(False)
        CType(Me.ReflectionImage1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel34.ResumeLayout(False)
        Me.Bookmarks.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
