<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Find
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Find))
        Me.TextBoxX3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.AreonButton2 = New AreonControls.AreonButton
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.TextBoxX3.Border.CornerDiameter = 4
        Me.TextBoxX3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TextBoxX3.ButtonCustom.Image = My.Resources.Resources.icon_padlock_icon
        Me.TextBoxX3.ButtonCustom.Text = "Trusted Site"
        Me.TextBoxX3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX3.ForeColor = System.Drawing.Color.DimGray
        Me.TextBoxX3.Location = New System.Drawing.Point(12, 59)
        Me.TextBoxX3.Name = "TextBoxX3"
        Me.TextBoxX3.Size = New System.Drawing.Size(336, 25)
        Me.TextBoxX3.TabIndex = 0
        Me.TextBoxX3.WatermarkColor = System.Drawing.Color.DimGray
        Me.TextBoxX3.WatermarkFont = CType(New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), System.Drawing.Font)
        Me.TextBoxX3.WatermarkText = "Enter text to be found ..."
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
        Me.Panel4.Size = New System.Drawing.Size(444, 25)
        Me.Panel4.TabIndex = 29
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(23, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(399, 25)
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
        Me.Button1.Location = New System.Drawing.Point(422, 0)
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
        Me.AreonButton2.Location = New System.Drawing.Point(354, 59)
        Me.AreonButton2.Name = "AreonButton2"
        Me.AreonButton2.OverImage = CType(resources.GetObject("AreonButton2.OverImage"), System.Drawing.Image)
        Me.AreonButton2.Size = New System.Drawing.Size(86, 25)
        Me.AreonButton2.TabIndex = 39
        Me.AreonButton2.Text = "Find"
        Me.AreonButton2.UpImage = CType(resources.GetObject("AreonButton2.UpImage"), System.Drawing.Image)
        Me.AreonButton2.UseVisualStyleBackColor = False
        '
        'Find
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(444, 123)
        Me.ControlBox = False
        Me.Controls.Add(Me.AreonButton2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.TextBoxX3)
        Me.Name = "Find"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TextBoxX3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents AreonButton2 As AreonControls.AreonButton
End Class
