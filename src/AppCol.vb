''' <summary>
''' Copies Form1's appearance when it loads: theme images, theme labels and colour, both style
''' checkboxes and the image path come from the default Form1 once, so later changes show only after
''' another load.
''' </summary>
Public Class AppCol

    Private Sub AppCol_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The collection shows the background that the browser window has now.
        ThemePictureBox.BackgroundImage = Form1.ThemePictureBox.BackgroundImage
        PanelPrev.BackgroundImage = Form1.PanelPrev.BackgroundImage
        LabelThemeCurrent.Text = Form1.LabelThemeCurrent.Text
        LabelThemeCurrent.ForeColor = Form1.LabelThemeCurrent.ForeColor
        LabelCurrentInstallTheme.Text = Form1.LabelCurrentInstallTheme.Text
        BStyleG.Checked = Form1.BStyleG.Checked
        BStyleI.Checked = Form1.BStyleI.Checked
        TextBoxX4.Text = Form1.TextBoxX4.Text
    End Sub

End Class
