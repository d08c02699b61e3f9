Imports DevComponents.DotNetBar
Imports MelreRia

' The program starts as its start command does: the default Form1 is shown, Load restores the
' shipped settings and Shown opens one tab that loads the start page.
Public Class StartTests

    <Fact>
    Public Sub FirstTabLoadsTheStartPage()
        Try
            Dim main = Ui.Start(Ui.Page("Local Start"))
            Assert.True(main.Visible)
            Assert.Equal(1, main.SuperTabControl1.Tabs.OfType(Of SuperTabItem)().Count(Function(t) t.Visible))
            Assert.Equal("Local Start", Ui.CurrentTab(main).WebControlMAINLB.Title)
            Assert.True(Ui.WaitFor(Function() main.SuperTabControl1.SelectedTab.Text = "Local Start"))
        Finally
            Ui.Finish()
        End Try
    End Sub

End Class
