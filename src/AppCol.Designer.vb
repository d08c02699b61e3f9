<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppCol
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ThemePictureBox = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelThemeCurrent = New System.Windows.Forms.Label()
        Me.LabelCurrentInstallTheme = New System.Windows.Forms.Label()
        Me.PanelPrev = New System.Windows.Forms.Panel()
        Me.BStyleG = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.BStyleI = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxX4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Background of the browser window:"
        '
        'ThemePictureBox
        '
        Me.ThemePictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ThemePictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ThemePictureBox.Location = New System.Drawing.Point(12, 32)
        Me.ThemePictureBox.Name = "ThemePictureBox"
        Me.ThemePictureBox.Size = New System.Drawing.Size(320, 180)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(345, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Installed theme in use:"
        '
        'LabelThemeCurrent
        '
        Me.LabelThemeCurrent.AutoSize = True
        Me.LabelThemeCurrent.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.LabelThemeCurrent.ForeColor = System.Drawing.Color.DimGray
        Me.LabelThemeCurrent.Location = New System.Drawing.Point(345, 32)
        Me.LabelThemeCurrent.Name = "LabelThemeCurrent"
        Me.LabelThemeCurrent.Text = "(none)"
        '
        'LabelCurrentInstallTheme
        '
        Me.LabelCurrentInstallTheme.Location = New System.Drawing.Point(345, 52)
        Me.LabelCurrentInstallTheme.Name = "LabelCurrentInstallTheme"
        Me.LabelCurrentInstallTheme.Size = New System.Drawing.Size(200, 40)
        Me.LabelCurrentInstallTheme.Text = ""
        '
        'PanelPrev
        '
        Me.PanelPrev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelPrev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelPrev.Location = New System.Drawing.Point(345, 97)
        Me.PanelPrev.Name = "PanelPrev"
        Me.PanelPrev.Size = New System.Drawing.Size(200, 115)
        '
        'BStyleG
        '
        Me.BStyleG.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.BStyleG.Enabled = False
        Me.BStyleG.Location = New System.Drawing.Point(12, 222)
        Me.BStyleG.Name = "BStyleG"
        Me.BStyleG.Size = New System.Drawing.Size(100, 24)
        Me.BStyleG.Text = "Glass"
        '
        'BStyleI
        '
        Me.BStyleI.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.BStyleI.Enabled = False
        Me.BStyleI.Location = New System.Drawing.Point(120, 222)
        Me.BStyleI.Name = "BStyleI"
        Me.BStyleI.Size = New System.Drawing.Size(100, 24)
        Me.BStyleI.Text = "Image"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 256)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Your own picture:"
        '
        'TextBoxX4
        '
        Me.TextBoxX4.ForeColor = System.Drawing.Color.Black
        Me.TextBoxX4.Location = New System.Drawing.Point(120, 253)
        Me.TextBoxX4.Name = "TextBoxX4"
        Me.TextBoxX4.ReadOnly = True
        Me.TextBoxX4.Size = New System.Drawing.Size(425, 20)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Silver
        Me.Label4.Location = New System.Drawing.Point(12, 286)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Change these on the Appearance page of the browser's settings."
        '
        'AppCol
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ForeColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(560, 312)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ThemePictureBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LabelThemeCurrent)
        Me.Controls.Add(Me.LabelCurrentInstallTheme)
        Me.Controls.Add(Me.PanelPrev)
        Me.Controls.Add(Me.BStyleG)
        Me.Controls.Add(Me.BStyleI)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxX4)
        Me.Controls.Add(Me.Label4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "AppCol"
        Me.Text = "My Collection"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ThemePictureBox As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelThemeCurrent As System.Windows.Forms.Label
    Friend WithEvents LabelCurrentInstallTheme As System.Windows.Forms.Label
    Friend WithEvents PanelPrev As System.Windows.Forms.Panel
    Friend WithEvents BStyleG As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents BStyleI As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxX4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
