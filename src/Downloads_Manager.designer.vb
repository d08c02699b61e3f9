<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Downloads_Manager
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle9 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Downloads_Manager))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.downloadCollectionDataGridView = New System.Windows.Forms.DataGridView()
        Me.downloadsContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.openContainingFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cancelDownloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.downloadCollectionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DownloadsCount = New System.Windows.Forms.Label()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New DevComponents.DotNetBar.ButtonX()
        Me.Cancel_Button = New DevComponents.DotNetBar.ButtonX()
        Me.downloadsImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.DataGridViewStatusColumn1 = New Global.MelreRia.ComponentModel.DataGridViewStatusColumn()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.dataGridViewCheckBoxColumn1 = New Global.MelreRia.ComponentModel.DataGridViewStatusColumn()
        Me.dataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dataGridViewTextBoxColumn2 = New Global.MelreRia.ComponentModel.DataGridViewProgressBarColumn()
        Me.dataGridViewCheckBoxColumn2 = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.Panel1.SuspendLayout()
        CType(Me.downloadCollectionDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.downloadsContextMenuStrip.SuspendLayout()
        CType(Me.downloadCollectionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.downloadCollectionDataGridView)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Panel12)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(475, 426)
        Me.Panel1.TabIndex = 83
        '
        'downloadCollectionDataGridView
        '
        Me.downloadCollectionDataGridView.AllowUserToAddRows = False
        Me.downloadCollectionDataGridView.AllowUserToResizeColumns = False
        Me.downloadCollectionDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.downloadCollectionDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.downloadCollectionDataGridView.AutoGenerateColumns = False
        Me.downloadCollectionDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.downloadCollectionDataGridView.BackgroundColor = System.Drawing.SystemColors.Window
        Me.downloadCollectionDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Open Sans", 8.25!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.PowderBlue
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.downloadCollectionDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.downloadCollectionDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.downloadCollectionDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dataGridViewCheckBoxColumn1, Me.dataGridViewTextBoxColumn3, Me.dataGridViewTextBoxColumn4, Me.dataGridViewTextBoxColumn1, Me.dataGridViewTextBoxColumn2, Me.dataGridViewCheckBoxColumn2})
        Me.downloadCollectionDataGridView.ContextMenuStrip = Me.downloadsContextMenuStrip
        Me.downloadCollectionDataGridView.DataSource = Me.downloadCollectionBindingSource
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Open Sans", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.PowderBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.downloadCollectionDataGridView.DefaultCellStyle = DataGridViewCellStyle1
        Me.downloadCollectionDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.downloadCollectionDataGridView.GridColor = System.Drawing.Color.White
        Me.downloadCollectionDataGridView.Location = New System.Drawing.Point(0, 103)
        Me.downloadCollectionDataGridView.Name = "downloadCollectionDataGridView"
        Me.downloadCollectionDataGridView.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Open Sans", 8.25!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.PowderBlue
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.downloadCollectionDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.downloadCollectionDataGridView.RowHeadersVisible = False
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.downloadCollectionDataGridView.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.downloadCollectionDataGridView.RowTemplate.ContextMenuStrip = Me.downloadsContextMenuStrip
        Me.downloadCollectionDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.downloadCollectionDataGridView.Size = New System.Drawing.Size(475, 320)
        Me.downloadCollectionDataGridView.TabIndex = 3
        '
        'downloadsContextMenuStrip
        '
        Me.downloadsContextMenuStrip.BackColor = System.Drawing.Color.White
        Me.downloadsContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.openContainingFolderToolStripMenuItem, Me.cancelDownloadToolStripMenuItem})
        Me.downloadsContextMenuStrip.Name = "downloadsContextMenuStrip"
        Me.downloadsContextMenuStrip.Size = New System.Drawing.Size(207, 48)
        '
        'openContainingFolderToolStripMenuItem
        '
        Me.openContainingFolderToolStripMenuItem.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.openContainingFolderToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.openContainingFolderToolStripMenuItem.Font = New System.Drawing.Font("Open Sans", 9.0!)
        Me.openContainingFolderToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.openContainingFolderToolStripMenuItem.Name = "openContainingFolderToolStripMenuItem"
        Me.openContainingFolderToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.openContainingFolderToolStripMenuItem.Text = "Open Containing Folder"
        '
        'cancelDownloadToolStripMenuItem
        '
        Me.cancelDownloadToolStripMenuItem.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cancelDownloadToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cancelDownloadToolStripMenuItem.Font = New System.Drawing.Font("Open Sans", 9.0!)
        Me.cancelDownloadToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.cancelDownloadToolStripMenuItem.Name = "cancelDownloadToolStripMenuItem"
        Me.cancelDownloadToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.cancelDownloadToolStripMenuItem.Text = "Cancel Download"
        '
        'downloadCollectionBindingSource
        '
        Me.downloadCollectionBindingSource.DataSource = GetType(Awesomium.Core.DownloadItem)
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.DodgerBlue
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox2.Location = New System.Drawing.Point(0, 423)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(475, 3)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 83
        Me.PictureBox2.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.DownloadsCount)
        Me.Panel2.Controls.Add(Me.ButtonX2)
        Me.Panel2.Controls.Add(Me.ButtonX1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 70)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(475, 33)
        Me.Panel2.TabIndex = 86
        '
        'DownloadsCount
        '
        Me.DownloadsCount.AutoSize = True
        Me.DownloadsCount.Font = New System.Drawing.Font("Open Sans", 9.0!)
        Me.DownloadsCount.ForeColor = System.Drawing.Color.DimGray
        Me.DownloadsCount.Location = New System.Drawing.Point(253, 8)
        Me.DownloadsCount.Name = "DownloadsCount"
        Me.DownloadsCount.Size = New System.Drawing.Size(116, 17)
        Me.DownloadsCount.TabIndex = 39
        Me.DownloadsCount.Text = "Active Downloads : "
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.AntiAlias = True
        Me.ButtonX2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonX2.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonX2.FocusCuesEnabled = False
        Me.ButtonX2.Font = New System.Drawing.Font("Open Sans", 9.0!)
        Me.ButtonX2.Image = CType(resources.GetObject("ButtonX2.Image"), System.Drawing.Image)
        Me.ButtonX2.Location = New System.Drawing.Point(98, 0)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX2.Size = New System.Drawing.Size(140, 33)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 6
        Me.ButtonX2.Text = "Clear all downloads"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.AntiAlias = True
        Me.ButtonX1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonX1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonX1.FocusCuesEnabled = False
        Me.ButtonX1.Font = New System.Drawing.Font("Open Sans", 9.0!)
        Me.ButtonX1.Image = CType(resources.GetObject("ButtonX1.Image"), System.Drawing.Image)
        Me.ButtonX1.Location = New System.Drawing.Point(0, 0)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.ButtonX1.Size = New System.Drawing.Size(98, 33)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 5
        Me.ButtonX1.Text = "Downloader"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel12.Controls.Add(Me.Label19)
        Me.Panel12.Controls.Add(Me.PictureBox6)
        Me.Panel12.Controls.Add(Me.Panel13)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(475, 70)
        Me.Panel12.TabIndex = 84
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Open Sans", 8.0!)
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.Location = New System.Drawing.Point(4, 41)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(471, 24)
        Me.Label19.TabIndex = 54
        Me.Label19.Text = "     Here you can manage the downloads for MelreRia. "
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox6
        '
        Me.PictureBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox6.BackColor = System.Drawing.Color.Gainsboro
        Me.PictureBox6.Location = New System.Drawing.Point(0, 42)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(475, 1)
        Me.PictureBox6.TabIndex = 56
        Me.PictureBox6.TabStop = False
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Transparent
        Me.Panel13.BackgroundImage = CType(resources.GetObject("Panel13.BackgroundImage"), System.Drawing.Image)
        Me.Panel13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel13.Controls.Add(Me.PictureBox1)
        Me.Panel13.Controls.Add(Me.Label20)
        Me.Panel13.Location = New System.Drawing.Point(-233, 11)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(739, 41)
        Me.Panel13.TabIndex = 57
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.Gainsboro
        Me.PictureBox1.Location = New System.Drawing.Point(208, 27)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(600, 1)
        Me.PictureBox1.TabIndex = 57
        Me.PictureBox1.TabStop = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Open Sans", 14.0!)
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(237, -9)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(471, 39)
        Me.Label20.TabIndex = 52
        Me.Label20.Text = "  Downloads Manager"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.66667!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(328, 430)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(150, 31)
        Me.TableLayoutPanel1.TabIndex = 84
        '
        'OK_Button
        '
        Me.OK_Button.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.OK_Button.AntiAlias = True
        Me.OK_Button.BackColor = System.Drawing.Color.Transparent
        Me.OK_Button.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OK_Button.FocusCuesEnabled = False
        Me.OK_Button.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.OK_Button.Location = New System.Drawing.Point(76, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.OK_Button.Size = New System.Drawing.Size(71, 25)
        Me.OK_Button.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OK_Button.TabIndex = 4
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Cancel_Button.AntiAlias = True
        Me.Cancel_Button.BackColor = System.Drawing.Color.Transparent
        Me.Cancel_Button.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Cancel_Button.FocusCuesEnabled = False
        Me.Cancel_Button.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.Cancel_Button.Location = New System.Drawing.Point(3, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 25)
        Me.Cancel_Button.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Cancel_Button.TabIndex = 3
        Me.Cancel_Button.Text = "Cancel"
        '
        'downloadsImageList
        '
        Me.downloadsImageList.ImageStream = CType(resources.GetObject("downloadsImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.downloadsImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.downloadsImageList.Images.SetKeyName(0, "development 02 grey.png")
        Me.downloadsImageList.Images.SetKeyName(1, "development 02.png")
        '
        'DataGridViewStatusColumn1
        '
        Me.DataGridViewStatusColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.DataGridViewStatusColumn1.DataPropertyName = "IsActive"
        Me.DataGridViewStatusColumn1.HeaderText = ""
        Me.DataGridViewStatusColumn1.Name = "DataGridViewStatusColumn1"
        Me.DataGridViewStatusColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'dataGridViewCheckBoxColumn1
        '
        Me.dataGridViewCheckBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.dataGridViewCheckBoxColumn1.DataPropertyName = "IsActive"
        Me.dataGridViewCheckBoxColumn1.HeaderText = ""
        Me.dataGridViewCheckBoxColumn1.MinimumWidth = 20
        Me.dataGridViewCheckBoxColumn1.Name = "dataGridViewCheckBoxColumn1"
        Me.dataGridViewCheckBoxColumn1.ReadOnly = True
        Me.dataGridViewCheckBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dataGridViewCheckBoxColumn1.Width = 20
        '
        'dataGridViewTextBoxColumn3
        '
        Me.dataGridViewTextBoxColumn3.DataPropertyName = "FileName"
        Me.dataGridViewTextBoxColumn3.HeaderText = "File Name"
        Me.dataGridViewTextBoxColumn3.Name = "dataGridViewTextBoxColumn3"
        Me.dataGridViewTextBoxColumn3.ReadOnly = True
        '
        'dataGridViewTextBoxColumn4
        '
        Me.dataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dataGridViewTextBoxColumn4.HeaderText = "Size"
        Me.dataGridViewTextBoxColumn4.MinimumWidth = 52
        Me.dataGridViewTextBoxColumn4.Name = "dataGridViewTextBoxColumn4"
        Me.dataGridViewTextBoxColumn4.ReadOnly = True
        Me.dataGridViewTextBoxColumn4.Width = 52
        '
        'dataGridViewTextBoxColumn1
        '
        Me.dataGridViewTextBoxColumn1.DataPropertyName = "Url"
        Me.dataGridViewTextBoxColumn1.HeaderText = "URL"
        Me.dataGridViewTextBoxColumn1.Name = "dataGridViewTextBoxColumn1"
        Me.dataGridViewTextBoxColumn1.ReadOnly = True
        Me.dataGridViewTextBoxColumn1.Visible = False
        '
        'dataGridViewTextBoxColumn2
        '
        Me.dataGridViewTextBoxColumn2.DataPropertyName = "Progress"
        Me.dataGridViewTextBoxColumn2.HeaderText = "Progress"
        Me.dataGridViewTextBoxColumn2.Name = "dataGridViewTextBoxColumn2"
        Me.dataGridViewTextBoxColumn2.ReadOnly = True
        Me.dataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'dataGridViewCheckBoxColumn2
        '
        Me.dataGridViewCheckBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.dataGridViewCheckBoxColumn2.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Open Sans", 9.75!, System.Drawing.FontStyle.Bold)
        Me.dataGridViewCheckBoxColumn2.DefaultCellStyle = DataGridViewCellStyle9
        Me.dataGridViewCheckBoxColumn2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.dataGridViewCheckBoxColumn2.HeaderText = ""
        Me.dataGridViewCheckBoxColumn2.HoverImage = CType(resources.GetObject("dataGridViewCheckBoxColumn2.HoverImage"), System.Drawing.Image)
        Me.dataGridViewCheckBoxColumn2.Image = CType(resources.GetObject("dataGridViewCheckBoxColumn2.Image"), System.Drawing.Image)
        Me.dataGridViewCheckBoxColumn2.MinimumWidth = 24
        Me.dataGridViewCheckBoxColumn2.Name = "dataGridViewCheckBoxColumn2"
        Me.dataGridViewCheckBoxColumn2.PressedImage = CType(resources.GetObject("dataGridViewCheckBoxColumn2.PressedImage"), System.Drawing.Image)
        Me.dataGridViewCheckBoxColumn2.ReadOnly = True
        Me.dataGridViewCheckBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dataGridViewCheckBoxColumn2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dataGridViewCheckBoxColumn2.Text = Nothing
        Me.dataGridViewCheckBoxColumn2.ToolTipText = "Stop Download"
        Me.dataGridViewCheckBoxColumn2.Width = 24
        '
        'Downloads_Manager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(475, 460)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Open Sans", 8.25!)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Downloads_Manager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Downloads Manager"
        Me.Panel1.ResumeLayout(False)
        CType(Me.downloadCollectionDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.downloadsContextMenuStrip.ResumeLayout(False)
        CType(Me.downloadCollectionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Cancel_Button As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Private WithEvents downloadCollectionBindingSource As System.Windows.Forms.BindingSource
    Private WithEvents downloadsImageList As System.Windows.Forms.ImageList
    Private WithEvents downloadsContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Private WithEvents openContainingFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents cancelDownloadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DownloadsCount As System.Windows.Forms.Label
    Private dataGridViewCheckBoxColumn3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Private dataGridViewCheckBoxColumn4 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Private WithEvents downloadCollectionDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewStatusColumn1 As Global.MelreRia.ComponentModel.DataGridViewStatusColumn
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents dataGridViewCheckBoxColumn1 As Global.MelreRia.ComponentModel.DataGridViewStatusColumn
    Friend WithEvents dataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dataGridViewTextBoxColumn2 As Global.MelreRia.ComponentModel.DataGridViewProgressBarColumn
    Friend WithEvents dataGridViewCheckBoxColumn2 As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
End Class
