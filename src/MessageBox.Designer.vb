<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MessageBox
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MessageBox))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextInsert = New System.Windows.Forms.RichTextBox()
        Me.SymbolIcon = New System.Windows.Forms.PictureBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.AreonButton2 = New AreonControls.AreonButton()
        CType(Me.SymbolIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(123, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 38)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Oops!"
        '
        'TextInsert
        '
        Me.TextInsert.BackColor = System.Drawing.Color.White
        Me.TextInsert.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextInsert.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextInsert.Location = New System.Drawing.Point(130, 90)
        Me.TextInsert.Name = "TextInsert"
        Me.TextInsert.ReadOnly = True
        Me.TextInsert.Size = New System.Drawing.Size(330, 55)
        Me.TextInsert.TabIndex = 19
        Me.TextInsert.Text = ""
        '
        'SymbolIcon
        '
        Me.SymbolIcon.Location = New System.Drawing.Point(12, 48)
        Me.SymbolIcon.Name = "SymbolIcon"
        Me.SymbolIcon.Size = New System.Drawing.Size(104, 97)
        Me.SymbolIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SymbolIcon.TabIndex = 17
        Me.SymbolIcon.TabStop = False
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
        Me.Panel4.Size = New System.Drawing.Size(466, 25)
        Me.Panel4.TabIndex = 2
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(23, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(421, 25)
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
        Me.Button1.Location = New System.Drawing.Point(444, 0)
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
        Me.AreonButton2.Location = New System.Drawing.Point(368, 168)
        Me.AreonButton2.Name = "AreonButton2"
        Me.AreonButton2.OverImage = CType(resources.GetObject("AreonButton2.OverImage"), System.Drawing.Image)
        Me.AreonButton2.Size = New System.Drawing.Size(86, 30)
        Me.AreonButton2.TabIndex = 28
        Me.AreonButton2.Text = "OK"
        Me.AreonButton2.UpImage = CType(resources.GetObject("AreonButton2.UpImage"), System.Drawing.Image)
        Me.AreonButton2.UseVisualStyleBackColor = False
        '
        'MessageBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(466, 204)
        Me.ControlBox = False
        Me.Controls.Add(Me.AreonButton2)
        Me.Controls.Add(Me.TextInsert)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SymbolIcon)
        Me.Controls.Add(Me.Panel4)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(482, 220)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(482, 220)
        Me.Name = "MessageBox"
        Me.ShowIcon = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.SymbolIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents SymbolIcon As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextInsert As System.Windows.Forms.RichTextBox
    Friend WithEvents AreonButton2 As AreonControls.AreonButton
End Class
