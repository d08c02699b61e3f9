<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClearDataDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClearDataDialog))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Cancel_Button = New DevComponents.DotNetBar.ButtonX()
        Me.OK_Button = New DevComponents.DotNetBar.ButtonX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BlockListChecked = New System.Windows.Forms.Label()
        Me.CookiesChecked = New System.Windows.Forms.Label()
        Me.CacheChecked = New System.Windows.Forms.Label()
        Me.BookmarksChecked = New System.Windows.Forms.Label()
        Me.HistoryChecked = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ThemesChecked = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(323, 146)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 31)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Cancel_Button
        '
        Me.Cancel_Button.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Cancel_Button.AntiAlias = True
        Me.Cancel_Button.BackColor = System.Drawing.Color.Transparent
        Me.Cancel_Button.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.FocusCuesEnabled = False
        Me.Cancel_Button.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 25)
        Me.Cancel_Button.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.Cancel_Button.TabIndex = 4
        Me.Cancel_Button.Text = "Cancel"
        '
        'OK_Button
        '
        Me.OK_Button.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.OK_Button.AntiAlias = True
        Me.OK_Button.BackColor = System.Drawing.Color.Transparent
        Me.OK_Button.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.OK_Button.FocusCuesEnabled = False
        Me.OK_Button.Font = New System.Drawing.Font("Open Sans", 10.0!)
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.OK_Button.Size = New System.Drawing.Size(67, 25)
        Me.OK_Button.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.OK_Button.TabIndex = 3
        Me.OK_Button.Text = "Clear"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Font = New System.Drawing.Font("Open Sans", 8.0!)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(470, 142)
        Me.Panel1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ThemesChecked)
        Me.Panel2.Controls.Add(Me.BlockListChecked)
        Me.Panel2.Controls.Add(Me.CookiesChecked)
        Me.Panel2.Controls.Add(Me.CacheChecked)
        Me.Panel2.Controls.Add(Me.BookmarksChecked)
        Me.Panel2.Controls.Add(Me.HistoryChecked)
        Me.Panel2.Location = New System.Drawing.Point(69, 81)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(362, 48)
        Me.Panel2.TabIndex = 8
        '
        'BlockListChecked
        '
        Me.BlockListChecked.BackColor = System.Drawing.Color.Transparent
        Me.BlockListChecked.Dock = System.Windows.Forms.DockStyle.Left
        Me.BlockListChecked.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold)
        Me.BlockListChecked.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BlockListChecked.Location = New System.Drawing.Point(239, 0)
        Me.BlockListChecked.Name = "BlockListChecked"
        Me.BlockListChecked.Size = New System.Drawing.Size(69, 48)
        Me.BlockListChecked.TabIndex = 11
        Me.BlockListChecked.Text = "Block List"
        Me.BlockListChecked.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BlockListChecked.Visible = False
        '
        'CookiesChecked
        '
        Me.CookiesChecked.BackColor = System.Drawing.Color.Transparent
        Me.CookiesChecked.Dock = System.Windows.Forms.DockStyle.Left
        Me.CookiesChecked.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CookiesChecked.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CookiesChecked.Location = New System.Drawing.Point(184, 0)
        Me.CookiesChecked.Name = "CookiesChecked"
        Me.CookiesChecked.Size = New System.Drawing.Size(55, 48)
        Me.CookiesChecked.TabIndex = 10
        Me.CookiesChecked.Text = "Cookies"
        Me.CookiesChecked.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CookiesChecked.Visible = False
        '
        'CacheChecked
        '
        Me.CacheChecked.BackColor = System.Drawing.Color.Transparent
        Me.CacheChecked.Dock = System.Windows.Forms.DockStyle.Left
        Me.CacheChecked.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CacheChecked.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CacheChecked.Location = New System.Drawing.Point(135, 0)
        Me.CacheChecked.Name = "CacheChecked"
        Me.CacheChecked.Size = New System.Drawing.Size(49, 48)
        Me.CacheChecked.TabIndex = 9
        Me.CacheChecked.Text = "Cache"
        Me.CacheChecked.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CacheChecked.Visible = False
        '
        'BookmarksChecked
        '
        Me.BookmarksChecked.BackColor = System.Drawing.Color.Transparent
        Me.BookmarksChecked.Dock = System.Windows.Forms.DockStyle.Left
        Me.BookmarksChecked.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold)
        Me.BookmarksChecked.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BookmarksChecked.Location = New System.Drawing.Point(58, 0)
        Me.BookmarksChecked.Name = "BookmarksChecked"
        Me.BookmarksChecked.Size = New System.Drawing.Size(77, 48)
        Me.BookmarksChecked.TabIndex = 8
        Me.BookmarksChecked.Text = "Bookmarks"
        Me.BookmarksChecked.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BookmarksChecked.Visible = False
        '
        'HistoryChecked
        '
        Me.HistoryChecked.BackColor = System.Drawing.Color.Transparent
        Me.HistoryChecked.Dock = System.Windows.Forms.DockStyle.Left
        Me.HistoryChecked.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HistoryChecked.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.HistoryChecked.Location = New System.Drawing.Point(0, 0)
        Me.HistoryChecked.Name = "HistoryChecked"
        Me.HistoryChecked.Size = New System.Drawing.Size(58, 48)
        Me.HistoryChecked.TabIndex = 7
        Me.HistoryChecked.Text = "History"
        Me.HistoryChecked.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.HistoryChecked.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(0, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(470, 48)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Clearing :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Open Sans", 9.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(0, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(470, 48)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "You are about to erase certain browsing data from your computer, any cleared data" & _
            " will not be retrievable. Changes will take effect when MelreRia restarts."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.DodgerBlue
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox1.Location = New System.Drawing.Point(0, 139)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(470, 3)
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Open Sans", 12.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(470, 33)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Clear Browsing Data"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ThemesChecked
        '
        Me.ThemesChecked.BackColor = System.Drawing.Color.Transparent
        Me.ThemesChecked.Dock = System.Windows.Forms.DockStyle.Left
        Me.ThemesChecked.Font = New System.Drawing.Font("Open Sans", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ThemesChecked.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ThemesChecked.Location = New System.Drawing.Point(308, 0)
        Me.ThemesChecked.Name = "ThemesChecked"
        Me.ThemesChecked.Size = New System.Drawing.Size(65, 48)
        Me.ThemesChecked.TabIndex = 12
        Me.ThemesChecked.Text = "Themes"
        Me.ThemesChecked.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ThemesChecked.Visible = False
        '
        'ClearDataDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(470, 177)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Calibri", 9.0!)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ClearDataDialog"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Clearing Browsing Data ..."
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Cancel_Button As DevComponents.DotNetBar.ButtonX
    Friend WithEvents OK_Button As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents HistoryChecked As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BookmarksChecked As System.Windows.Forms.Label
    Friend WithEvents CacheChecked As System.Windows.Forms.Label
    Friend WithEvents CookiesChecked As System.Windows.Forms.Label
    Friend WithEvents BlockListChecked As System.Windows.Forms.Label
    Friend WithEvents ThemesChecked As System.Windows.Forms.Label

End Class
