Partial Class NewTab
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents SafeBtn As System.Windows.Forms.Button
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TextBoxDropDown1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents DeveloperTools As System.Windows.Forms.Panel
    Friend WithEvents ExpandableSplitter1 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel3 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem3 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents ButtonItem18 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem19 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PictureBoxGetImage As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ListBoxGetIMAGES As System.Windows.Forms.ListBox
    Friend WithEvents LabelGetURL As System.Windows.Forms.Label
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Redo As System.Windows.Forms.Button
    Friend WithEvents Undo As System.Windows.Forms.Button
    Friend WithEvents PropertiesWin As System.Windows.Forms.Button
    Friend WithEvents Save As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents ExpandableSplitter2 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents PropertyGrid1 As System.Windows.Forms.PropertyGrid
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ListBoxGetURLS As System.Windows.Forms.ListBox
    Friend WithEvents ButtonItem9 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem11 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem7 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem8 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemPanel2 As DevComponents.DotNetBar.ItemPanel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ZoomTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Animator1 = New AnimatorNS.Animator(Me.components)
        Me.Animator2 = New AnimatorNS.Animator(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBoxDropDown1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SearchBtn = New DevComponents.DotNetBar.ButtonX()
        Me.SafePanel = New DevComponents.DotNetBar.PanelEx()
        Me.SafeBtn = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BrokenSafe = New DevComponents.DotNetBar.PanelEx()
        Me.CertificateErrorPanel = New DevComponents.DotNetBar.PanelEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.ButtonX8 = New DevComponents.DotNetBar.ButtonX()
        Me.ItemPanel2 = New DevComponents.DotNetBar.ItemPanel()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem12 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem13 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem14 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem32 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem30 = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelZoom = New DevComponents.DotNetBar.LabelItem()
        Me.ButtonItem33 = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        Me.ButtonItem25 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem26 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem27 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem22 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem23 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem9 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem11 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem24 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem40 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem38 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem18 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem19 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem21 = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem4 = New DevComponents.DotNetBar.LabelItem()
        Me.ButtonItem34 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem35 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem20 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem15 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem41 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem16 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem36 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem39 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem17 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem()
        Me.TrustedBrowserPage = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        Me.ActiveDownloadsPanel = New System.Windows.Forms.Panel()
        Me.DownloadsCount = New System.Windows.Forms.Label()
        Me.ButtonX7 = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.BlockedURLpanel = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.AboutPanel = New System.Windows.Forms.Panel()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LicenseTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DropDownPanel = New System.Windows.Forms.Panel()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.ItemPanel1 = New DevComponents.DotNetBar.ItemPanel()
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem()
        Me.ControlContainerItem1 = New DevComponents.DotNetBar.ControlContainerItem()
        Me.PageInfoPanel = New System.Windows.Forms.Panel()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.INFOfavicon = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.INFOaddress = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.INFOsitetrust = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.INFOcontentstatus = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.INFOverified = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.INFOurl = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.INFOlinks = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.INFOimages = New System.Windows.Forms.Label()
        Me.LoginBadge = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.FileSelectBadge = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PrintNotificationPic = New System.Windows.Forms.PictureBox()
        Me.CertificateErrorPanelHover = New System.Windows.Forms.PictureBox()
        Me.QCpanel = New System.Windows.Forms.PictureBox()
        Me.qcexpand = New System.Windows.Forms.Panel()
        Me.CopySelectText = New System.Windows.Forms.Button()
        Me.SearchSelectText = New System.Windows.Forms.Button()
        Me.SpeakSelectText = New System.Windows.Forms.Button()
        Me.WebControlMAINLB = New Awesomium.Windows.Forms.WebControl()
        Me.WebbrowserEDITOR = New System.Windows.Forms.WebBrowser()
        Me.ExpandableSplitter1 = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.DeveloperTools = New System.Windows.Forms.Panel()
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.FastColoredTextBox1 = New FastColoredTextBoxNS.FastColoredTextBox()
        Me.ExpandableSplitter2 = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.PropertyGrid1 = New System.Windows.Forms.PropertyGrid()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Undo = New System.Windows.Forms.Button()
        Me.Redo = New System.Windows.Forms.Button()
        Me.Save = New System.Windows.Forms.Button()
        Me.PropertiesWin = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.ListBoxGetURLS = New System.Windows.Forms.ListBox()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.PictureBoxGetImage = New System.Windows.Forms.PictureBox()
        Me.ListBoxGetIMAGES = New System.Windows.Forms.ListBox()
        Me.LabelGetURL = New System.Windows.Forms.Label()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem28 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem29 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem31 = New DevComponents.DotNetBar.ButtonItem()
        Me.SuperTabItem3 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.SelectedConsoleMsg = New System.Windows.Forms.TextBox()
        Me.FastColoredTextBox2 = New FastColoredTextBoxNS.FastColoredTextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.SuperTabItem4 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.WebControl1 = New Awesomium.Windows.Forms.WebControl()
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx()
        Me.ButtonX13 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX12 = New DevComponents.DotNetBar.ButtonX()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.SuperTabItem5 = New DevComponents.DotNetBar.SuperTabItem()
        Me.WebControlContextMenu1 = New Awesomium.Windows.Forms.WebControlContextMenu()
        Me.ToolStripNtab = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripNwindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparatorNW = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSaveImage = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAudioAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenImageInNewTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolPageSource = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        Me.DownloaderClientMain = New System.Net.WebClient()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SafePanel.SuspendLayout()
        Me.CertificateErrorPanel.SuspendLayout()
        Me.TrustedBrowserPage.SuspendLayout()
        Me.ActiveDownloadsPanel.SuspendLayout()
        Me.BlockedURLpanel.SuspendLayout()
        Me.AboutPanel.SuspendLayout()
        Me.DropDownPanel.SuspendLayout()
        Me.PageInfoPanel.SuspendLayout()
        CType(Me.INFOfavicon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LoginBadge.SuspendLayout()
        Me.FileSelectBadge.SuspendLayout()
        CType(Me.PrintNotificationPic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CertificateErrorPanelHover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QCpanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.qcexpand.SuspendLayout()
        Me.DeveloperTools.SuspendLayout()
        Me.SuperTabControl1.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        CType(Me.FastColoredTextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.SuperTabControlPanel2.SuspendLayout()
        Me.SuperTabControlPanel3.SuspendLayout()
        CType(Me.PictureBoxGetImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel4.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.FastColoredTextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuperTabControlPanel5.SuspendLayout()
        Me.PanelEx8.SuspendLayout()
        Me.WebControlContextMenu1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'ZoomTimer
        '
        Me.ZoomTimer.Enabled = True
        Me.ZoomTimer.Interval = 500
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ButtonX1)
        Me.Panel1.Controls.Add(Me.ButtonX2)
        Me.Panel1.Controls.Add(Me.ButtonX3)
        Me.Panel1.Controls.Add(Me.ButtonX4)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.TextBoxDropDown1)
        Me.Panel1.Controls.Add(Me.SearchBtn)
        Me.Panel1.Controls.Add(Me.SafePanel)
        Me.Panel1.Controls.Add(Me.BrokenSafe)
        Me.Panel1.Controls.Add(Me.CertificateErrorPanel)
        Me.Panel1.Controls.Add(Me.Button9)
        Me.Panel1.Controls.Add(Me.ButtonX8)
        Me.Panel1.Controls.Add(Me.ItemPanel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1000, 34)
        Me.Panel1.TabIndex = 0
        '
        'ButtonX1
        '
        Me.ButtonX1.Location = New System.Drawing.Point(2, 4)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(50, 26)
        Me.ButtonX1.TabIndex = 0
        Me.ButtonX1.Text = "Back"
        Me.ToolTip1.SetToolTip(Me.ButtonX1, "Go back to the previous page")
        '
        'ButtonX2
        '
        Me.ButtonX2.Location = New System.Drawing.Point(54, 4)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(64, 26)
        Me.ButtonX2.TabIndex = 1
        Me.ButtonX2.Text = "Forward"
        Me.ToolTip1.SetToolTip(Me.ButtonX2, "Go forward to the next page")
        '
        'ButtonX3
        '
        Me.ButtonX3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonX3.Location = New System.Drawing.Point(120, 4)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(58, 26)
        Me.ButtonX3.TabIndex = 2
        Me.ButtonX3.Text = "Reload"
        Me.ToolTip1.SetToolTip(Me.ButtonX3, "Stop loading the page, or reload it when it has loaded")
        '
        'ButtonX4
        '
        Me.ButtonX4.Location = New System.Drawing.Point(180, 4)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(50, 26)
        Me.ButtonX4.TabIndex = 3
        Me.ButtonX4.Text = "Home"
        Me.ToolTip1.SetToolTip(Me.ButtonX4, "Go to the start page")
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Location = New System.Drawing.Point(234, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "Page icon: click to show or hide the page info")
        '
        'TextBoxDropDown1
        '
        Me.TextBoxDropDown1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDropDown1.ForeColor = System.Drawing.Color.DimGray
        Me.TextBoxDropDown1.Location = New System.Drawing.Point(258, 6)
        Me.TextBoxDropDown1.Name = "TextBoxDropDown1"
        Me.TextBoxDropDown1.Size = New System.Drawing.Size(270, 22)
        Me.TextBoxDropDown1.TabIndex = 5
        Me.TextBoxDropDown1.WatermarkText = "Type an address or search words and press Enter"
        Me.ToolTip1.SetToolTip(Me.TextBoxDropDown1, "Address box: Enter opens the address or searches the words")
        '
        'SearchBtn
        '
        Me.SearchBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchBtn.Location = New System.Drawing.Point(532, 4)
        Me.SearchBtn.Name = "SearchBtn"
        Me.SearchBtn.Size = New System.Drawing.Size(42, 26)
        Me.SearchBtn.TabIndex = 6
        Me.SearchBtn.Text = "Go"
        Me.ToolTip1.SetToolTip(Me.SearchBtn, "Open the address or search the words in the address box")
        '
        'SafePanel
        '
        Me.SafePanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SafePanel.Controls.Add(Me.Label2)
        Me.SafePanel.Controls.Add(Me.SafeBtn)
        Me.SafePanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SafePanel.Location = New System.Drawing.Point(576, 4)
        Me.SafePanel.Name = "SafePanel"
        Me.SafePanel.Size = New System.Drawing.Size(72, 26)
        Me.SafePanel.TabIndex = 7
        Me.SafePanel.Visible = False
        Me.ToolTip1.SetToolTip(Me.SafePanel, "Secure connection: click for the page info")
        '
        'SafeBtn
        '
        Me.SafeBtn.Dock = System.Windows.Forms.DockStyle.Left
        Me.SafeBtn.Location = New System.Drawing.Point(0, 0)
        Me.SafeBtn.Name = "SafeBtn"
        Me.SafeBtn.Size = New System.Drawing.Size(22, 26)
        Me.SafeBtn.TabIndex = 0
        Me.SafeBtn.Text = "i"
        Me.ToolTip1.SetToolTip(Me.SafeBtn, "Show the page info")
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(22, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 26)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Secure"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label2, "Secure connection: click for the page info")
        '
        'BrokenSafe
        '
        Me.BrokenSafe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BrokenSafe.ForeColor = System.Drawing.Color.DarkOrange
        Me.BrokenSafe.Location = New System.Drawing.Point(576, 4)
        Me.BrokenSafe.Name = "BrokenSafe"
        Me.BrokenSafe.Size = New System.Drawing.Size(72, 26)
        Me.BrokenSafe.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.BrokenSafe.TabIndex = 8
        Me.BrokenSafe.Text = "Not secure"
        Me.BrokenSafe.Visible = False
        Me.ToolTip1.SetToolTip(Me.BrokenSafe, "The page's secure connection is broken")
        '
        'CertificateErrorPanel
        '
        Me.CertificateErrorPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CertificateErrorPanel.Controls.Add(Me.Label1)
        Me.CertificateErrorPanel.Controls.Add(Me.Button5)
        Me.CertificateErrorPanel.Location = New System.Drawing.Point(650, 4)
        Me.CertificateErrorPanel.Name = "CertificateErrorPanel"
        Me.CertificateErrorPanel.Size = New System.Drawing.Size(108, 26)
        Me.CertificateErrorPanel.TabIndex = 9
        Me.CertificateErrorPanel.Visible = False
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Certificate error"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button5
        '
        Me.Button5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button5.Location = New System.Drawing.Point(84, 0)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(24, 26)
        Me.Button5.TabIndex = 1
        Me.Button5.Text = "?"
        '
        'Button9
        '
        Me.Button9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button9.Location = New System.Drawing.Point(760, 4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(84, 26)
        Me.Button9.TabIndex = 10
        Me.Button9.Text = "Print to PDF"
        Me.ToolTip1.SetToolTip(Me.Button9, "Print the page to a file")
        '
        'ButtonX8
        '
        Me.ButtonX8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX8.Location = New System.Drawing.Point(846, 4)
        Me.ButtonX8.Name = "ButtonX8"
        Me.ButtonX8.Size = New System.Drawing.Size(88, 26)
        Me.ButtonX8.TabIndex = 11
        Me.ButtonX8.Text = "My Collection"
        Me.ToolTip1.SetToolTip(Me.ButtonX8, "Open My Collection (themes)")
        '
        'ItemPanel2
        '
        Me.ItemPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemPanel2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem2})
        Me.ItemPanel2.Location = New System.Drawing.Point(936, 2)
        Me.ItemPanel2.Name = "ItemPanel2"
        Me.ItemPanel2.Size = New System.Drawing.Size(62, 30)
        Me.ItemPanel2.TabIndex = 12
        '
        'ButtonItem2
        '
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem12, Me.ButtonItem13, Me.ButtonItem14, Me.ButtonItem32, Me.ButtonItem30, Me.LabelZoom, Me.ButtonItem33, Me.LabelItem1, Me.ButtonItem25, Me.ButtonItem26, Me.ButtonItem27, Me.ButtonItem22, Me.ButtonItem4, Me.ButtonItem23, Me.ButtonItem6, Me.ButtonItem21, Me.ButtonItem1, Me.ButtonItem7, Me.ButtonItem15, Me.ButtonItem41, Me.ButtonItem3, Me.ButtonItem16, Me.ButtonItem36, Me.ButtonItem39, Me.ButtonItem17, Me.ButtonItem8})
        Me.ButtonItem2.Text = "Menu"
        Me.ButtonItem2.Tooltip = "The tab's menu"
        '
        'ButtonItem12
        '
        Me.ButtonItem12.Name = "ButtonItem12"
        Me.ButtonItem12.Text = "New tab"
        '
        'ButtonItem13
        '
        Me.ButtonItem13.Name = "ButtonItem13"
        Me.ButtonItem13.Text = "New window"
        '
        'ButtonItem14
        '
        Me.ButtonItem14.Name = "ButtonItem14"
        Me.ButtonItem14.Text = "Private mode"
        Me.ButtonItem14.Tooltip = "Browse without adding to the history"
        '
        'ButtonItem32
        '
        Me.ButtonItem32.Name = "ButtonItem32"
        Me.ButtonItem32.Text = "Full screen"
        '
        'ButtonItem30
        '
        Me.ButtonItem30.Name = "ButtonItem30"
        Me.ButtonItem30.Text = "Zoom out"
        '
        'LabelZoom
        '
        Me.LabelZoom.Name = "LabelZoom"
        Me.LabelZoom.Text = "100"
        Me.LabelZoom.Tooltip = "Zoom in percent: click to reset it"
        '
        'ButtonItem33
        '
        Me.ButtonItem33.Name = "ButtonItem33"
        Me.ButtonItem33.Text = "Zoom in"
        '
        'LabelItem1
        '
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.Text = "Selected text:"
        '
        'ButtonItem25
        '
        Me.ButtonItem25.Name = "ButtonItem25"
        Me.ButtonItem25.Text = "Cut"
        Me.ButtonItem25.Tooltip = "Copy the selected text (a page cannot be cut)"
        '
        'ButtonItem26
        '
        Me.ButtonItem26.Name = "ButtonItem26"
        Me.ButtonItem26.Text = "Copy"
        Me.ButtonItem26.Tooltip = "Copy the selected text"
        '
        'ButtonItem27
        '
        Me.ButtonItem27.Name = "ButtonItem27"
        Me.ButtonItem27.Text = "Paste"
        '
        'ButtonItem22
        '
        Me.ButtonItem22.Name = "ButtonItem22"
        Me.ButtonItem22.Text = "Save HTML..."
        Me.ButtonItem22.Tooltip = "Save the text box under the page source to a file"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.Text = "Print to PDF in a folder..."
        '
        'ButtonItem23
        '
        Me.ButtonItem23.Name = "ButtonItem23"
        Me.ButtonItem23.Text = "Page info"
        '
        'ButtonItem6
        '
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.ButtonItem6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem9, Me.ButtonItem11, Me.ButtonItem10, Me.ButtonItem24, Me.ButtonItem40, Me.ButtonItem38, Me.ButtonItem19, Me.ButtonItem18})
        Me.ButtonItem6.Text = "Developer tools"
        '
        'ButtonItem9
        '
        Me.ButtonItem9.Name = "ButtonItem9"
        Me.ButtonItem9.Text = "Page source"
        '
        'ButtonItem11
        '
        Me.ButtonItem11.Name = "ButtonItem11"
        Me.ButtonItem11.Text = "Links"
        '
        'ButtonItem10
        '
        Me.ButtonItem10.Name = "ButtonItem10"
        Me.ButtonItem10.Text = "Images"
        '
        'ButtonItem24
        '
        Me.ButtonItem24.Name = "ButtonItem24"
        Me.ButtonItem24.Text = "Console"
        '
        'ButtonItem40
        '
        Me.ButtonItem40.Name = "ButtonItem40"
        Me.ButtonItem40.Text = "Mini browser"
        '
        'ButtonItem38
        '
        Me.ButtonItem38.Name = "ButtonItem38"
        Me.ButtonItem38.Text = "HTML editor"
        '
        'ButtonItem19
        '
        Me.ButtonItem19.Enabled = False
        Me.ButtonItem19.Name = "ButtonItem19"
        Me.ButtonItem19.Text = "Links and images listed"
        Me.ButtonItem19.Tooltip = "Enabled once the page's links and images are listed"
        '
        'ButtonItem18
        '
        Me.ButtonItem18.Name = "ButtonItem18"
        Me.ButtonItem18.Text = "Close developer tools"
        '
        'ButtonItem21
        '
        Me.ButtonItem21.Name = "ButtonItem21"
        Me.ButtonItem21.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem4, Me.ButtonItem34, Me.ButtonItem35, Me.ButtonItem20})
        Me.ButtonItem21.Text = "Downloads"
        '
        'LabelItem4
        '
        Me.LabelItem4.Name = "LabelItem4"
        Me.LabelItem4.Text = "Active Downloads: (none)"
        '
        'ButtonItem34
        '
        Me.ButtonItem34.Name = "ButtonItem34"
        Me.ButtonItem34.Text = "Download a file..."
        '
        'ButtonItem35
        '
        Me.ButtonItem35.Name = "ButtonItem35"
        Me.ButtonItem35.Text = "Downloads manager"
        '
        'ButtonItem20
        '
        Me.ButtonItem20.Name = "ButtonItem20"
        Me.ButtonItem20.Text = "Hide the downloads bar"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "History"
        '
        'ButtonItem7
        '
        Me.ButtonItem7.Name = "ButtonItem7"
        Me.ButtonItem7.Text = "Appearance"
        '
        'ButtonItem15
        '
        Me.ButtonItem15.Name = "ButtonItem15"
        Me.ButtonItem15.Text = "Bookmarks"
        '
        'ButtonItem41
        '
        Me.ButtonItem41.Name = "ButtonItem41"
        Me.ButtonItem41.Text = "Add-ons"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "Settings"
        '
        'ButtonItem16
        '
        Me.ButtonItem16.Name = "ButtonItem16"
        Me.ButtonItem16.Text = "Feedback"
        '
        'ButtonItem36
        '
        Me.ButtonItem36.Name = "ButtonItem36"
        Me.ButtonItem36.Text = "HTML editor"
        '
        'ButtonItem39
        '
        Me.ButtonItem39.Name = "ButtonItem39"
        Me.ButtonItem39.Text = "My Collection"
        '
        'ButtonItem17
        '
        Me.ButtonItem17.Name = "ButtonItem17"
        Me.ButtonItem17.Text = "About MelreRia"
        '
        'ButtonItem8
        '
        Me.ButtonItem8.Name = "ButtonItem8"
        Me.ButtonItem8.Text = "Exit"
        Me.ButtonItem8.Tooltip = "Close the browser window"
        '
        'TrustedBrowserPage
        '
        Me.TrustedBrowserPage.BackColor = System.Drawing.Color.AliceBlue
        Me.TrustedBrowserPage.Controls.Add(Me.Label25)
        Me.TrustedBrowserPage.Controls.Add(Me.Label26)
        Me.TrustedBrowserPage.Controls.Add(Me.PanelEx7)
        Me.TrustedBrowserPage.Dock = System.Windows.Forms.DockStyle.Top
        Me.TrustedBrowserPage.Location = New System.Drawing.Point(0, 34)
        Me.TrustedBrowserPage.Name = "TrustedBrowserPage"
        Me.TrustedBrowserPage.Size = New System.Drawing.Size(1000, 24)
        Me.TrustedBrowserPage.TabIndex = 1
        Me.TrustedBrowserPage.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label26.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label26.Name = "Label26"
        Me.Label26.Padding = New System.Windows.Forms.Padding(4, 5, 0, 0)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Trusted MelreRia page:"
        '
        'Label25
        '
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 1
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelEx7
        '
        Me.PanelEx7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelEx7.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(60, 24)
        Me.PanelEx7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx7.TabIndex = 2
        Me.PanelEx7.Text = "Close"
        Me.ToolTip1.SetToolTip(Me.PanelEx7, "Close this bar")
        '
        'ActiveDownloadsPanel
        '
        Me.ActiveDownloadsPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ActiveDownloadsPanel.Controls.Add(Me.DownloadsCount)
        Me.ActiveDownloadsPanel.Controls.Add(Me.ButtonX7)
        Me.ActiveDownloadsPanel.Controls.Add(Me.PanelEx5)
        Me.ActiveDownloadsPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ActiveDownloadsPanel.Name = "ActiveDownloadsPanel"
        Me.ActiveDownloadsPanel.Size = New System.Drawing.Size(1000, 30)
        Me.ActiveDownloadsPanel.TabIndex = 2
        Me.ActiveDownloadsPanel.Visible = False
        '
        'DownloadsCount
        '
        Me.DownloadsCount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DownloadsCount.Name = "DownloadsCount"
        Me.DownloadsCount.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.DownloadsCount.TabIndex = 0
        Me.DownloadsCount.Text = "Active Downloads: 0"
        Me.DownloadsCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonX7
        '
        Me.ButtonX7.Dock = System.Windows.Forms.DockStyle.Right
        Me.ButtonX7.Name = "ButtonX7"
        Me.ButtonX7.Size = New System.Drawing.Size(130, 30)
        Me.ButtonX7.TabIndex = 1
        Me.ButtonX7.Text = "Downloads manager"
        Me.ToolTip1.SetToolTip(Me.ButtonX7, "Open the downloads manager")
        '
        'PanelEx5
        '
        Me.PanelEx5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(60, 30)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.TabIndex = 2
        Me.PanelEx5.Text = "Close"
        Me.ToolTip1.SetToolTip(Me.PanelEx5, "Hide the downloads bar")
        '
        'BlockedURLpanel
        '
        Me.BlockedURLpanel.BackColor = System.Drawing.Color.White
        Me.BlockedURLpanel.Controls.Add(Me.Label20)
        Me.BlockedURLpanel.Controls.Add(Me.PanelEx6)
        Me.BlockedURLpanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlockedURLpanel.Name = "BlockedURLpanel"
        Me.BlockedURLpanel.TabIndex = 3
        Me.BlockedURLpanel.Visible = False
        '
        'Label20
        '
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.Label20.ForeColor = System.Drawing.Color.Firebrick
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "This address is on the block list."
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelEx6
        '
        Me.PanelEx6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(1000, 30)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.TabIndex = 1
        Me.PanelEx6.Text = "Close and show the page"
        '
        'AboutPanel
        '
        Me.AboutPanel.BackColor = System.Drawing.Color.White
        Me.AboutPanel.Controls.Add(Me.LicenseTextBox)
        Me.AboutPanel.Controls.Add(Me.Label9)
        Me.AboutPanel.Controls.Add(Me.Label4)
        Me.AboutPanel.Controls.Add(Me.PanelEx3)
        Me.AboutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AboutPanel.Name = "AboutPanel"
        Me.AboutPanel.Padding = New System.Windows.Forms.Padding(20, 0, 20, 20)
        Me.AboutPanel.TabIndex = 4
        Me.AboutPanel.Visible = False
        '
        'PanelEx3
        '
        Me.PanelEx3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(960, 30)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Far
        Me.PanelEx3.TabIndex = 0
        Me.PanelEx3.Text = "Close"
        Me.ToolTip1.SetToolTip(Me.PanelEx3, "Close the about page")
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(960, 40)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "MelreRia web browser"
        '
        'Label9
        '
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(960, 24)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "www.vendor.example (opens in a new tab)"
        '
        'LicenseTextBox
        '
        Me.LicenseTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LicenseTextBox.Multiline = True
        Me.LicenseTextBox.Name = "LicenseTextBox"
        Me.LicenseTextBox.ReadOnly = True
        Me.LicenseTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LicenseTextBox.TabIndex = 3
        Me.LicenseTextBox.Text = "MelreRia: a tabbed web browser."
        '
        'DropDownPanel
        '
        Me.DropDownPanel.BackColor = System.Drawing.Color.White
        Me.DropDownPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DropDownPanel.Controls.Add(Me.ItemPanel1)
        Me.DropDownPanel.Controls.Add(Me.PanelEx4)
        Me.DropDownPanel.Location = New System.Drawing.Point(258, 32)
        Me.DropDownPanel.Name = "DropDownPanel"
        Me.DropDownPanel.Size = New System.Drawing.Size(420, 300)
        Me.DropDownPanel.TabIndex = 5
        Me.DropDownPanel.Visible = False
        '
        'PanelEx4
        '
        Me.PanelEx4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(418, 24)
        Me.PanelEx4.TabIndex = 0
        Me.PanelEx4.Text = "  Clear the address box"
        '
        'ItemPanel1
        '
        Me.ItemPanel1.AutoScroll = True
        Me.ItemPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemPanel1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem2, Me.ControlContainerItem1})
        Me.ItemPanel1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemPanel1.Name = "ItemPanel1"
        Me.ItemPanel1.TabIndex = 1
        '
        'LabelItem2
        '
        Me.LabelItem2.Name = "LabelItem2"
        Me.LabelItem2.Text = "Bookmarks (double-click one to open it), then this tab's history:"
        '
        'ControlContainerItem1
        '
        Me.ControlContainerItem1.Name = "ControlContainerItem1"
        '
        'PageInfoPanel
        '
        Me.PageInfoPanel.BackColor = System.Drawing.Color.White
        Me.PageInfoPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PageInfoPanel.Controls.Add(Me.INFOfavicon)
        Me.PageInfoPanel.Controls.Add(Me.Label3)
        Me.PageInfoPanel.Controls.Add(Me.INFOaddress)
        Me.PageInfoPanel.Controls.Add(Me.Label18)
        Me.PageInfoPanel.Controls.Add(Me.INFOsitetrust)
        Me.PageInfoPanel.Controls.Add(Me.Label19)
        Me.PageInfoPanel.Controls.Add(Me.INFOcontentstatus)
        Me.PageInfoPanel.Controls.Add(Me.Label23)
        Me.PageInfoPanel.Controls.Add(Me.INFOverified)
        Me.PageInfoPanel.Controls.Add(Me.Label24)
        Me.PageInfoPanel.Controls.Add(Me.INFOurl)
        Me.PageInfoPanel.Controls.Add(Me.Label21)
        Me.PageInfoPanel.Controls.Add(Me.INFOlinks)
        Me.PageInfoPanel.Controls.Add(Me.Label22)
        Me.PageInfoPanel.Controls.Add(Me.INFOimages)
        Me.PageInfoPanel.Controls.Add(Me.PanelEx2)
        Me.PageInfoPanel.Location = New System.Drawing.Point(230, 32)
        Me.PageInfoPanel.Name = "PageInfoPanel"
        Me.PageInfoPanel.Size = New System.Drawing.Size(360, 210)
        Me.PageInfoPanel.TabIndex = 6
        Me.PageInfoPanel.Visible = False
        '
        'PanelEx2
        '
        Me.PanelEx2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(358, 24)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Far
        Me.PanelEx2.TabIndex = 0
        Me.PanelEx2.Text = "Page info   (click here to close)"
        '
        'INFOfavicon
        '
        Me.INFOfavicon.Location = New System.Drawing.Point(8, 30)
        Me.INFOfavicon.Name = "INFOfavicon"
        Me.INFOfavicon.Size = New System.Drawing.Size(32, 32)
        Me.INFOfavicon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.INFOfavicon.TabIndex = 1
        Me.INFOfavicon.TabStop = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(48, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Address:"
        '
        'INFOaddress
        '
        Me.INFOaddress.AutoEllipsis = True
        Me.INFOaddress.Location = New System.Drawing.Point(140, 30)
        Me.INFOaddress.Name = "INFOaddress"
        Me.INFOaddress.Size = New System.Drawing.Size(212, 20)
        Me.INFOaddress.TabIndex = 3
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(48, 54)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(90, 20)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Connection:"
        '
        'INFOsitetrust
        '
        Me.INFOsitetrust.Location = New System.Drawing.Point(140, 54)
        Me.INFOsitetrust.Name = "INFOsitetrust"
        Me.INFOsitetrust.Size = New System.Drawing.Size(212, 20)
        Me.INFOsitetrust.TabIndex = 5
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(48, 78)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(90, 20)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "Content:"
        '
        'INFOcontentstatus
        '
        Me.INFOcontentstatus.Location = New System.Drawing.Point(140, 78)
        Me.INFOcontentstatus.Name = "INFOcontentstatus"
        Me.INFOcontentstatus.Size = New System.Drawing.Size(212, 20)
        Me.INFOcontentstatus.TabIndex = 7
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(48, 102)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(90, 20)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "Verified by:"
        '
        'INFOverified
        '
        Me.INFOverified.Location = New System.Drawing.Point(140, 102)
        Me.INFOverified.Name = "INFOverified"
        Me.INFOverified.Size = New System.Drawing.Size(212, 20)
        Me.INFOverified.TabIndex = 9
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(48, 126)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(90, 20)
        Me.Label24.TabIndex = 10
        Me.Label24.Text = "Site:"
        '
        'INFOurl
        '
        Me.INFOurl.Location = New System.Drawing.Point(140, 126)
        Me.INFOurl.Name = "INFOurl"
        Me.INFOurl.Size = New System.Drawing.Size(212, 20)
        Me.INFOurl.TabIndex = 11
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(48, 150)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(90, 20)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "Links:"
        '
        'INFOlinks
        '
        Me.INFOlinks.Location = New System.Drawing.Point(140, 150)
        Me.INFOlinks.Name = "INFOlinks"
        Me.INFOlinks.Size = New System.Drawing.Size(212, 20)
        Me.INFOlinks.TabIndex = 13
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(48, 174)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(90, 20)
        Me.Label22.TabIndex = 14
        Me.Label22.Text = "Images:"
        '
        'INFOimages
        '
        Me.INFOimages.Location = New System.Drawing.Point(140, 174)
        Me.INFOimages.Name = "INFOimages"
        Me.INFOimages.Size = New System.Drawing.Size(212, 20)
        Me.INFOimages.TabIndex = 15
        '
        'LoginBadge
        '
        Me.LoginBadge.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LoginBadge.BackColor = System.Drawing.Color.LightYellow
        Me.LoginBadge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LoginBadge.Controls.Add(Me.Label14)
        Me.LoginBadge.Location = New System.Drawing.Point(690, 36)
        Me.LoginBadge.Name = "LoginBadge"
        Me.LoginBadge.Size = New System.Drawing.Size(150, 24)
        Me.LoginBadge.TabIndex = 7
        Me.LoginBadge.Visible = False
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "The page asks for a login"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FileSelectBadge
        '
        Me.FileSelectBadge.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FileSelectBadge.BackColor = System.Drawing.Color.LightYellow
        Me.FileSelectBadge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FileSelectBadge.Controls.Add(Me.Label16)
        Me.FileSelectBadge.Location = New System.Drawing.Point(846, 36)
        Me.FileSelectBadge.Name = "FileSelectBadge"
        Me.FileSelectBadge.Size = New System.Drawing.Size(150, 24)
        Me.FileSelectBadge.TabIndex = 8
        Me.FileSelectBadge.Visible = False
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "The page asks for files"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PrintNotificationPic
        '
        Me.PrintNotificationPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrintNotificationPic.BackColor = System.Drawing.Color.LightYellow
        Me.PrintNotificationPic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PrintNotificationPic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PrintNotificationPic.Location = New System.Drawing.Point(846, 556)
        Me.PrintNotificationPic.Name = "PrintNotificationPic"
        Me.PrintNotificationPic.Size = New System.Drawing.Size(150, 40)
        Me.PrintNotificationPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PrintNotificationPic.TabIndex = 9
        Me.PrintNotificationPic.TabStop = False
        Me.PrintNotificationPic.Visible = False
        Me.ToolTip1.SetToolTip(Me.PrintNotificationPic, "Printing to PDF: click to hide this and open the folder")
        '
        'CertificateErrorPanelHover
        '
        Me.CertificateErrorPanelHover.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CertificateErrorPanelHover.BackColor = System.Drawing.Color.MistyRose
        Me.CertificateErrorPanelHover.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CertificateErrorPanelHover.Location = New System.Drawing.Point(650, 32)
        Me.CertificateErrorPanelHover.Name = "CertificateErrorPanelHover"
        Me.CertificateErrorPanelHover.Size = New System.Drawing.Size(200, 60)
        Me.CertificateErrorPanelHover.TabIndex = 10
        Me.CertificateErrorPanelHover.TabStop = False
        Me.CertificateErrorPanelHover.Visible = False
        Me.ToolTip1.SetToolTip(Me.CertificateErrorPanelHover, "The site's certificate could not be verified")
        '
        'QCpanel
        '
        Me.QCpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.QCpanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.QCpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.QCpanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.QCpanel.Location = New System.Drawing.Point(970, 64)
        Me.QCpanel.Name = "QCpanel"
        Me.QCpanel.Size = New System.Drawing.Size(26, 26)
        Me.QCpanel.TabIndex = 11
        Me.QCpanel.TabStop = False
        Me.QCpanel.Visible = False
        Me.ToolTip1.SetToolTip(Me.QCpanel, "Quick cuts: copy, search or speak the selected text")
        '
        'qcexpand
        '
        Me.qcexpand.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.qcexpand.BackColor = System.Drawing.Color.LightSteelBlue
        Me.qcexpand.Controls.Add(Me.SpeakSelectText)
        Me.qcexpand.Controls.Add(Me.SearchSelectText)
        Me.qcexpand.Controls.Add(Me.CopySelectText)
        Me.qcexpand.Location = New System.Drawing.Point(880, 92)
        Me.qcexpand.Name = "qcexpand"
        Me.qcexpand.Padding = New System.Windows.Forms.Padding(3)
        Me.qcexpand.Size = New System.Drawing.Size(116, 90)
        Me.qcexpand.TabIndex = 12
        Me.qcexpand.Visible = False
        '
        'CopySelectText
        '
        Me.CopySelectText.Dock = System.Windows.Forms.DockStyle.Top
        Me.CopySelectText.Name = "CopySelectText"
        Me.CopySelectText.Size = New System.Drawing.Size(110, 28)
        Me.CopySelectText.TabIndex = 0
        Me.CopySelectText.Text = "Copy"
        Me.CopySelectText.Visible = False
        Me.ToolTip1.SetToolTip(Me.CopySelectText, "Copy the selected text")
        '
        'SearchSelectText
        '
        Me.SearchSelectText.Dock = System.Windows.Forms.DockStyle.Top
        Me.SearchSelectText.Name = "SearchSelectText"
        Me.SearchSelectText.Size = New System.Drawing.Size(110, 28)
        Me.SearchSelectText.TabIndex = 1
        Me.SearchSelectText.Text = "Search"
        Me.SearchSelectText.Visible = False
        Me.ToolTip1.SetToolTip(Me.SearchSelectText, "Open or search the selected text")
        '
        'SpeakSelectText
        '
        Me.SpeakSelectText.Dock = System.Windows.Forms.DockStyle.Top
        Me.SpeakSelectText.Name = "SpeakSelectText"
        Me.SpeakSelectText.Size = New System.Drawing.Size(110, 28)
        Me.SpeakSelectText.TabIndex = 2
        Me.SpeakSelectText.Text = "Speak"
        Me.SpeakSelectText.Visible = False
        Me.ToolTip1.SetToolTip(Me.SpeakSelectText, "Read the selected text aloud")
        '
        'WebControlMAINLB
        '
        Me.WebControlMAINLB.AllowDrop = True
        Me.WebControlMAINLB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebControlMAINLB.Name = "WebControlMAINLB"
        Me.WebControlMAINLB.TabIndex = 13
        '
        'WebbrowserEDITOR
        '
        Me.WebbrowserEDITOR.Location = New System.Drawing.Point(0, 0)
        Me.WebbrowserEDITOR.Name = "WebbrowserEDITOR"
        Me.WebbrowserEDITOR.Size = New System.Drawing.Size(20, 20)
        Me.WebbrowserEDITOR.TabIndex = 14
        '
        'ExpandableSplitter1
        '
        Me.ExpandableSplitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ExpandableSplitter1.Name = "ExpandableSplitter1"
        Me.ExpandableSplitter1.TabIndex = 15
        Me.ExpandableSplitter1.TabStop = False
        Me.ExpandableSplitter1.Visible = False
        '
        'DeveloperTools
        '
        Me.DeveloperTools.Controls.Add(Me.SuperTabControl1)
        Me.DeveloperTools.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DeveloperTools.Name = "DeveloperTools"
        Me.DeveloperTools.Size = New System.Drawing.Size(1000, 260)
        Me.DeveloperTools.TabIndex = 16
        Me.DeveloperTools.Visible = False
        '
        'SuperTabControl1
        '
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel2)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel3)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel4)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel5)
        Me.SuperTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.SelectedTabIndex = 0
        Me.SuperTabControl1.TabIndex = 0
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2, Me.SuperTabItem3, Me.SuperTabItem4, Me.SuperTabItem5})
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.FastColoredTextBox1)
        Me.SuperTabControlPanel1.Controls.Add(Me.ExpandableSplitter2)
        Me.SuperTabControlPanel1.Controls.Add(Me.PropertyGrid1)
        Me.SuperTabControlPanel1.Controls.Add(Me.Panel4)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.TabIndex = 0
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'FastColoredTextBox1
        '
        Me.FastColoredTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FastColoredTextBox1.Language = FastColoredTextBoxNS.Language.HTML
        Me.FastColoredTextBox1.Name = "FastColoredTextBox1"
        Me.FastColoredTextBox1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.FastColoredTextBox1, "The page's HTML: what you type here is shown in the page")
        '
        'ExpandableSplitter2
        '
        Me.ExpandableSplitter2.Dock = System.Windows.Forms.DockStyle.Right
        Me.ExpandableSplitter2.Name = "ExpandableSplitter2"
        Me.ExpandableSplitter2.TabIndex = 1
        Me.ExpandableSplitter2.TabStop = False
        Me.ExpandableSplitter2.Visible = False
        '
        'PropertyGrid1
        '
        Me.PropertyGrid1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PropertyGrid1.Name = "PropertyGrid1"
        Me.PropertyGrid1.Size = New System.Drawing.Size(240, 200)
        Me.PropertyGrid1.TabIndex = 2
        Me.PropertyGrid1.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Button2)
        Me.Panel4.Controls.Add(Me.PropertiesWin)
        Me.Panel4.Controls.Add(Me.Save)
        Me.Panel4.Controls.Add(Me.Redo)
        Me.Panel4.Controls.Add(Me.Undo)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1000, 28)
        Me.Panel4.TabIndex = 4
        '
        'Undo
        '
        Me.Undo.Dock = System.Windows.Forms.DockStyle.Left
        Me.Undo.Name = "Undo"
        Me.Undo.Size = New System.Drawing.Size(60, 28)
        Me.Undo.TabIndex = 0
        Me.Undo.Text = "Undo"
        '
        'Redo
        '
        Me.Redo.Dock = System.Windows.Forms.DockStyle.Left
        Me.Redo.Name = "Redo"
        Me.Redo.Size = New System.Drawing.Size(60, 28)
        Me.Redo.TabIndex = 1
        Me.Redo.Text = "Redo"
        '
        'Save
        '
        Me.Save.Dock = System.Windows.Forms.DockStyle.Left
        Me.Save.Name = "Save"
        Me.Save.Size = New System.Drawing.Size(60, 28)
        Me.Save.TabIndex = 2
        Me.Save.Text = "Save"
        Me.ToolTip1.SetToolTip(Me.Save, "Save the text box below to a file")
        '
        'PropertiesWin
        '
        Me.PropertiesWin.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PropertiesWin.Dock = System.Windows.Forms.DockStyle.Left
        Me.PropertiesWin.Name = "PropertiesWin"
        Me.PropertiesWin.Size = New System.Drawing.Size(80, 28)
        Me.PropertiesWin.TabIndex = 3
        Me.PropertiesWin.Text = "Properties"
        Me.PropertiesWin.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.PropertiesWin, "Show or hide the editor's properties")
        '
        'Button2
        '
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(60, 28)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Find"
        Me.ToolTip1.SetToolTip(Me.Button2, "Find text in the source")
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "Source"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.ListBoxGetURLS)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.TabIndex = 1
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        '
        'ListBoxGetURLS
        '
        Me.ListBoxGetURLS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBoxGetURLS.IntegralHeight = False
        Me.ListBoxGetURLS.Name = "ListBoxGetURLS"
        Me.ListBoxGetURLS.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.ListBoxGetURLS, "The page's links: double-click one to open it in a new tab")
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "Links"
        '
        'SuperTabControlPanel3
        '
        Me.SuperTabControlPanel3.Controls.Add(Me.PictureBoxGetImage)
        Me.SuperTabControlPanel3.Controls.Add(Me.ListBoxGetIMAGES)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelGetURL)
        Me.SuperTabControlPanel3.Controls.Add(Me.ContextMenuBar1)
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.TabIndex = 2
        Me.SuperTabControlPanel3.TabItem = Me.SuperTabItem3
        '
        'PictureBoxGetImage
        '
        Me.ContextMenuBar1.SetContextMenuEx(Me.PictureBoxGetImage, Me.ButtonItem5)
        Me.PictureBoxGetImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBoxGetImage.Name = "PictureBoxGetImage"
        Me.PictureBoxGetImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxGetImage.TabIndex = 0
        Me.PictureBoxGetImage.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxGetImage, "Right-click: save the image, open it in a new tab or copy its address")
        '
        'ListBoxGetIMAGES
        '
        Me.ContextMenuBar1.SetContextMenuEx(Me.ListBoxGetIMAGES, Me.ButtonItem5)
        Me.ListBoxGetIMAGES.Dock = System.Windows.Forms.DockStyle.Left
        Me.ListBoxGetIMAGES.IntegralHeight = False
        Me.ListBoxGetIMAGES.Name = "ListBoxGetIMAGES"
        Me.ListBoxGetIMAGES.Size = New System.Drawing.Size(360, 200)
        Me.ListBoxGetIMAGES.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.ListBoxGetIMAGES, "The page's images: select one to preview it, double-click to open it in a new tab, right-click for more")
        '
        'LabelGetURL
        '
        Me.LabelGetURL.AutoEllipsis = True
        Me.LabelGetURL.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelGetURL.Name = "LabelGetURL"
        Me.LabelGetURL.Size = New System.Drawing.Size(1000, 20)
        Me.LabelGetURL.TabIndex = 2
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem5})
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.TabIndex = 3
        '
        'ButtonItem5
        '
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem28, Me.ButtonItem29, Me.ButtonItem31})
        Me.ButtonItem5.Text = "Image"
        '
        'ButtonItem28
        '
        Me.ButtonItem28.Name = "ButtonItem28"
        Me.ButtonItem28.Text = "Save image..."
        '
        'ButtonItem29
        '
        Me.ButtonItem29.Name = "ButtonItem29"
        Me.ButtonItem29.Text = "Open image in new tab"
        '
        'ButtonItem31
        '
        Me.ButtonItem31.Name = "ButtonItem31"
        Me.ButtonItem31.Text = "Copy image address"
        '
        'SuperTabItem3
        '
        Me.SuperTabItem3.AttachedControl = Me.SuperTabControlPanel3
        Me.SuperTabItem3.Name = "SuperTabItem3"
        Me.SuperTabItem3.Text = "Images"
        '
        'SuperTabControlPanel4
        '
        Me.SuperTabControlPanel4.Controls.Add(Me.ListBox1)
        Me.SuperTabControlPanel4.Controls.Add(Me.Panel8)
        Me.SuperTabControlPanel4.Controls.Add(Me.FastColoredTextBox2)
        Me.SuperTabControlPanel4.Controls.Add(Me.Panel6)
        Me.SuperTabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel4.Name = "SuperTabControlPanel4"
        Me.SuperTabControlPanel4.TabIndex = 3
        Me.SuperTabControlPanel4.TabItem = Me.SuperTabItem4
        '
        'ListBox1
        '
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.IntegralHeight = False
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.ListBox1, "Console messages of the page: select one to read it below")
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.SelectedConsoleMsg)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1000, 40)
        Me.Panel8.TabIndex = 1
        '
        'SelectedConsoleMsg
        '
        Me.SelectedConsoleMsg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SelectedConsoleMsg.ForeColor = System.Drawing.Color.DimGray
        Me.SelectedConsoleMsg.Multiline = True
        Me.SelectedConsoleMsg.Name = "SelectedConsoleMsg"
        Me.SelectedConsoleMsg.ReadOnly = True
        Me.SelectedConsoleMsg.TabIndex = 0
        '
        'FastColoredTextBox2
        '
        Me.FastColoredTextBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.FastColoredTextBox2.Name = "FastColoredTextBox2"
        Me.FastColoredTextBox2.Size = New System.Drawing.Size(1000, 60)
        Me.FastColoredTextBox2.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.FastColoredTextBox2, "Script to run in the page (console.clear clears the messages)")
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Button18)
        Me.Panel6.Controls.Add(Me.Button19)
        Me.Panel6.Controls.Add(Me.Button20)
        Me.Panel6.Controls.Add(Me.Button22)
        Me.Panel6.Controls.Add(Me.Button23)
        Me.Panel6.Controls.Add(Me.Button11)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1000, 28)
        Me.Panel6.TabIndex = 3
        '
        'Button11
        '
        Me.Button11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(60, 28)
        Me.Button11.TabIndex = 0
        Me.Button11.Text = "Run"
        Me.ToolTip1.SetToolTip(Me.Button11, "Run the script in the page")
        '
        'Button23
        '
        Me.Button23.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(60, 28)
        Me.Button23.TabIndex = 1
        Me.Button23.Text = "Undo"
        '
        'Button22
        '
        Me.Button22.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(60, 28)
        Me.Button22.TabIndex = 2
        Me.Button22.Text = "Redo"
        '
        'Button20
        '
        Me.Button20.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(60, 28)
        Me.Button20.TabIndex = 3
        Me.Button20.Text = "Cut"
        '
        'Button19
        '
        Me.Button19.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(60, 28)
        Me.Button19.TabIndex = 4
        Me.Button19.Text = "Copy"
        '
        'Button18
        '
        Me.Button18.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(60, 28)
        Me.Button18.TabIndex = 5
        Me.Button18.Text = "Paste"
        '
        'SuperTabItem4
        '
        Me.SuperTabItem4.AttachedControl = Me.SuperTabControlPanel4
        Me.SuperTabItem4.Name = "SuperTabItem4"
        Me.SuperTabItem4.Text = "Console"
        '
        'SuperTabControlPanel5
        '
        Me.SuperTabControlPanel5.Controls.Add(Me.WebControl1)
        Me.SuperTabControlPanel5.Controls.Add(Me.PanelEx8)
        Me.SuperTabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel5.Name = "SuperTabControlPanel5"
        Me.SuperTabControlPanel5.TabIndex = 4
        Me.SuperTabControlPanel5.TabItem = Me.SuperTabItem5
        '
        'WebControl1
        '
        Me.WebControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebControl1.Name = "WebControl1"
        Me.WebControl1.Source = New System.Uri("http://startpage.example/lbnewtab.html", System.UriKind.Absolute)
        Me.WebControl1.TabIndex = 0
        '
        'PanelEx8
        '
        Me.PanelEx8.Controls.Add(Me.Button8)
        Me.PanelEx8.Controls.Add(Me.Button15)
        Me.PanelEx8.Controls.Add(Me.ButtonX12)
        Me.PanelEx8.Controls.Add(Me.ButtonX13)
        Me.PanelEx8.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(1000, 28)
        Me.PanelEx8.TabIndex = 1
        '
        'ButtonX13
        '
        Me.ButtonX13.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonX13.Name = "ButtonX13"
        Me.ButtonX13.Size = New System.Drawing.Size(60, 28)
        Me.ButtonX13.TabIndex = 0
        Me.ButtonX13.Text = "Back"
        Me.ToolTip1.SetToolTip(Me.ButtonX13, "Mini browser: back")
        '
        'ButtonX12
        '
        Me.ButtonX12.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonX12.Name = "ButtonX12"
        Me.ButtonX12.Size = New System.Drawing.Size(64, 28)
        Me.ButtonX12.TabIndex = 1
        Me.ButtonX12.Text = "Forward"
        Me.ToolTip1.SetToolTip(Me.ButtonX12, "Mini browser: forward")
        '
        'Button15
        '
        Me.Button15.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(60, 28)
        Me.Button15.TabIndex = 2
        Me.Button15.Text = "Reload"
        Me.ToolTip1.SetToolTip(Me.Button15, "Mini browser: reload")
        '
        'Button8
        '
        Me.Button8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(100, 28)
        Me.Button8.TabIndex = 3
        Me.Button8.Text = "Open in a tab"
        Me.ToolTip1.SetToolTip(Me.Button8, "Open the mini browser's page in a new tab")
        '
        'SuperTabItem5
        '
        Me.SuperTabItem5.AttachedControl = Me.SuperTabControlPanel5
        Me.SuperTabItem5.Name = "SuperTabItem5"
        Me.SuperTabItem5.Text = "Mini browser"
        '
        'WebControlContextMenu1
        '
        Me.WebControlContextMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripNtab, Me.ToolStripNwindow, Me.ToolStripSeparatorNW, Me.ToolStripSaveImage, Me.SaveAudioAsToolStripMenuItem, Me.ToolStripSeparator2, Me.OpenImageInNewTabToolStripMenuItem, Me.ToolStripSeparator3, Me.ToolPageSource})
        Me.WebControlContextMenu1.Name = "WebControlContextMenu1"
        '
        'ToolStripNtab
        '
        Me.ToolStripNtab.Name = "ToolStripNtab"
        Me.ToolStripNtab.Text = "Open link in new tab"
        '
        'ToolStripNwindow
        '
        Me.ToolStripNwindow.Name = "ToolStripNwindow"
        Me.ToolStripNwindow.Text = "Open link in new window"
        '
        'ToolStripSeparatorNW
        '
        Me.ToolStripSeparatorNW.Name = "ToolStripSeparatorNW"
        '
        'ToolStripSaveImage
        '
        Me.ToolStripSaveImage.Name = "ToolStripSaveImage"
        Me.ToolStripSaveImage.Text = "Save image as..."
        '
        'SaveAudioAsToolStripMenuItem
        '
        Me.SaveAudioAsToolStripMenuItem.Name = "SaveAudioAsToolStripMenuItem"
        Me.SaveAudioAsToolStripMenuItem.Text = "Save audio as..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'OpenImageInNewTabToolStripMenuItem
        '
        Me.OpenImageInNewTabToolStripMenuItem.Name = "OpenImageInNewTabToolStripMenuItem"
        Me.OpenImageInNewTabToolStripMenuItem.Text = "Open image in new tab"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'ToolPageSource
        '
        Me.ToolPageSource.Name = "ToolPageSource"
        Me.ToolPageSource.Text = "View page source"
        '
        'NewTab
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.DropDownPanel)
        Me.Controls.Add(Me.PageInfoPanel)
        Me.Controls.Add(Me.CertificateErrorPanelHover)
        Me.Controls.Add(Me.qcexpand)
        Me.Controls.Add(Me.QCpanel)
        Me.Controls.Add(Me.LoginBadge)
        Me.Controls.Add(Me.FileSelectBadge)
        Me.Controls.Add(Me.PrintNotificationPic)
        Me.Controls.Add(Me.AboutPanel)
        Me.Controls.Add(Me.BlockedURLpanel)
        Me.Controls.Add(Me.WebControlMAINLB)
        Me.Controls.Add(Me.WebbrowserEDITOR)
        Me.Controls.Add(Me.ExpandableSplitter1)
        Me.Controls.Add(Me.DeveloperTools)
        Me.Controls.Add(Me.ActiveDownloadsPanel)
        Me.Controls.Add(Me.TrustedBrowserPage)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "NewTab"
        Me.Size = New System.Drawing.Size(1000, 600)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SafePanel.ResumeLayout(False)
        Me.CertificateErrorPanel.ResumeLayout(False)
        Me.TrustedBrowserPage.ResumeLayout(False)
        Me.TrustedBrowserPage.PerformLayout()
        Me.ActiveDownloadsPanel.ResumeLayout(False)
        Me.BlockedURLpanel.ResumeLayout(False)
        Me.AboutPanel.ResumeLayout(False)
        Me.AboutPanel.PerformLayout()
        Me.DropDownPanel.ResumeLayout(False)
        Me.PageInfoPanel.ResumeLayout(False)
        CType(Me.INFOfavicon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LoginBadge.ResumeLayout(False)
        Me.FileSelectBadge.ResumeLayout(False)
        CType(Me.PrintNotificationPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CertificateErrorPanelHover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QCpanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.qcexpand.ResumeLayout(False)
        Me.DeveloperTools.ResumeLayout(False)
        Me.SuperTabControl1.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        CType(Me.FastColoredTextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.SuperTabControlPanel2.ResumeLayout(False)
        Me.SuperTabControlPanel3.ResumeLayout(False)
        CType(Me.PictureBoxGetImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel4.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.FastColoredTextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.SuperTabControlPanel5.ResumeLayout(False)
        Me.PanelEx8.ResumeLayout(False)
        Me.WebControlContextMenu1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
