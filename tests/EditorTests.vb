Imports System.Reflection
Imports MelreRia

' The HTML editor (DesignModeFRM) as the tab's menu opens it, with a temporary HTML file opened in it.
Public Class EditorTests

    ''' <summary>
    ''' Six lines joined with CRLF, zero-based: 0 doctype, 1 html, 2 body, 3 the paragraph, 4
    ''' closing body, 5 closing html; the tests use these line numbers and compare the editor's text
    ''' with this string exactly.
    ''' </summary>
    Private Shared ReadOnly Page As String = String.Join(vbCrLf, "<!DOCTYPE html>", "<html>", "<body>", "<p>hello world</p>", "</body>", "</html>")

    <Fact>
    Public Sub NewOpenAndSave()
        Try
            ' Each test opens a fresh editor with the page loaded from a new temporary file.
            Dim f = OpenEditor()
            Assert.Equal(Page, f.FastColoredTextBox1.Text)
            ' Caret at the very start with nothing selected, so the typed tag goes in before the
            ' doctype.
            f.FastColoredTextBox1.Select(0, 0)
            TypeKeys(f.FastColoredTextBox1, "<hr>")
            Dim saved = TempFile()
            ' Set up before Button9, which shows the Save As dialog.
            AnswerFile("Save As", saved, "Save")
            f.Button9.PerformClick()
            ' The file holds exactly the editor's text, the tag in front of the page.
            Assert.Equal("<hr>" & Page, File.ReadAllText(saved))
            ' Button7 starts a new page, replacing the text with the editor's nine-line empty
            ' template.
            f.Button7.PerformClick()
            Assert.Equal(String.Join(vbCrLf, "<!DOCTYPE html>", "<html>", "<head>", "", "</head>", "", "<body>", "</body>", "</html>"), f.FastColoredTextBox1.Text)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' Exit and the window's close button ask to save: Yes saves exactly the editor's page (a cancelled
    ' save keeps the editor open), No discards.
    <Fact>
    Public Sub ExitAsksToSave()
        Try
            Dim f = OpenEditor()
            Dim saved = TempFile()
            ' The save question and then the save dialog are answered, in the order they will
            ' appear.
            Answer("MelreRia | Save HTML file", Sub(d) Click(d, "Yes"))
            AnswerFile("Save As", saved, "Save")
            f.Button10.PerformClick()
            ' Exit with a completed save disposes the form.
            Assert.True(f.IsDisposed)
            Assert.Equal(Page, File.ReadAllText(saved))
            ' A cancelled save dialog keeps the editor open with its page; No then discards it.
            f = OpenEditor()
            Answer("MelreRia | Save HTML file", Sub(d) Click(d, "Yes"))
            ' Cancelling the save dialog must stop the exit.
            Answer("Save As", Sub(d) Click(d, "Cancel"))
            f.Button10.PerformClick()
            Assert.False(f.IsDisposed)
            Assert.Equal(Page, f.FastColoredTextBox1.Text)
            Answer("MelreRia | Save HTML file", Sub(d) Click(d, "No"))
            ' Button6 is the window's close button; answering No closes without saving.
            f.Button6.PerformClick()
            Assert.True(f.IsDisposed)
            ' No save dialog may be left open after No.
            Assert.False(Application.OpenForms.Cast(Of Form).Any(Function(o) o.Text = "Save As"))
        Finally
            Ui.Finish()
        End Try
    End Sub

    <Fact>
    Public Sub UndoRedoCutCopyPaste()
        Try
            Dim f = OpenEditor()
            Dim box = f.FastColoredTextBox1
            ' Start of "hello " in the page; the six-character selection takes the word and its
            ' space.
            Dim hello = Page.IndexOf("hello ")
            box.Select(hello, 6)
            ' Button3 cuts, Button1 undoes and Button2 redoes; the cut text stays on the clipboard
            ' for the paste below.
            f.Button3.PerformClick()
            Assert.Equal(Page.Replace("hello ", ""), box.Text)
            f.Button1.PerformClick()
            Assert.Equal(Page, box.Text)
            f.Button2.PerformClick()
            Assert.Equal(Page.Replace("hello ", ""), box.Text)
            box.Select(0, 0)
            ' Button5 pastes "hello " at the start, which shows the cut put it on the clipboard.
            f.Button5.PerformClick()
            Assert.Equal("hello " & Page.Replace("hello ", ""), box.Text)
            box.Select(box.Text.IndexOf("world"), 5)
            ' Button4 copies the selected word.
            f.Button4.PerformClick()
            Assert.Equal("world", Clipboard.GetText())
        Finally
            Ui.Finish()
        End Try
    End Sub

    <Fact>
    Public Sub FindReplaceGoToSelectAll()
        Try
            Dim f = OpenEditor()
            Dim box = f.FastColoredTextBox1
            ' ButtonItem7 opens a form titled Find; its boxes are looked up by name among its
            ' direct children.
            f.ButtonItem7.PerformClick()
            Dim find = OpenForm("Find")
            find.Controls("FindBox").Text = "world"
            Click(find, "Find next")
            ' Find next selects the match in the editor.
            Assert.Equal("world", box.SelectedText)
            find.Close()
            f.ButtonItem8.PerformClick()
            Dim replace = OpenForm("Replace")
            replace.Controls("FindBox").Text = "hello"
            replace.Controls("ReplaceBox").Text = "bye"
            Click(replace, "Replace all")
            ' Replace all changes every match, here the single "hello".
            Assert.Equal(Page.Replace("hello", "bye"), box.Text)
            replace.Close()
            ' The go-to dialog is modal, so its answer is set up before ButtonItem15 opens it.
            Answer("Go to line", Sub(d)
                                     DirectCast(d.Controls("LineBox"), NumericUpDown).Value = 4
                                     Click(d, "OK")
                                 End Sub)
            f.ButtonItem15.PerformClick()
            Assert.Equal(3, box.Selection.Start.iLine)
            ' ButtonItem19 selects all the text.
            f.ButtonItem19.PerformClick()
            Assert.Equal(box.Text, box.SelectedText)
        Finally
            Ui.Finish()
        End Try
    End Sub

    <Fact>
    Public Sub ReadOnlyOnAndOff()
        Try
            Dim f = OpenEditor()
            Dim box = f.FastColoredTextBox1
            box.Select(Page.IndexOf("hello"), 5)
            ' ButtonItem9 turns read-only on, so typing over the selection leaves the text as it
            ' was.
            f.ButtonItem9.PerformClick()
            TypeKeys(box, "x")
            Assert.Equal(Page, box.Text)
            box.Select(Page.IndexOf("hello"), 5)
            ' ButtonItem10 turns it off; the typed x now replaces the selected word.
            f.ButtonItem10.PerformClick()
            TypeKeys(box, "x")
            Assert.Equal(Page.Replace("hello", "x"), box.Text)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' The block that opens on the caret's line leaves the view; the document keeps it.
    <Fact>
    Public Sub CollapseBlock()
        Try
            Dim f = OpenEditor()
            Dim box = f.FastColoredTextBox1
            box.Select(Page.IndexOf("<body>"), 0)
            f.ButtonItem11.PerformClick()
            Assert.Equal(4, box.Lines.Length)
            Assert.StartsWith("<body> ", box.Lines(2))
            Assert.Equal(Page, box.Text)
        Finally
            Ui.Finish()
        End Try
    End Sub

    <Fact>
    Public Sub IndentAndAutoIndent()
        Try
            Dim f = OpenEditor()
            Dim box = f.FastColoredTextBox1
            box.Select(Page.IndexOf("<p>"), 0)
            f.ButtonItem12.PerformClick()
            Assert.Equal("    <p>hello world</p>", box.Lines(3))
            f.ButtonItem13.PerformClick()
            Assert.Equal("<p>hello world</p>", box.Lines(3))
            f.ButtonItem14.PerformClick()
            Assert.Equal("    <p>hello world</p>", box.Lines(3))
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' The colour comes from the colour dialog; a second click turns the highlight off (White).
    <Fact>
    Public Sub HighlightCurrentLine()
        Try
            Dim f = OpenEditor()
            Dim chosen As Color
            Answer("Color", Sub(d)
                                ' Index 5 picks the sixth child of the dialog's BaseColorControl
                                ' as the swatch; its colour is read and its OnClick called through
                                ' reflection, as these members are not public.
                                Dim swatch = d.Controls.Cast(Of Control).First(Function(c) c.GetType().Name = "BaseColorControl").Controls(5)
                                chosen = CType(swatch.GetType().GetProperty("InternalColor", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(swatch), Color)
                                swatch.GetType().GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(swatch, {EventArgs.Empty})
                                Click(d, "OK")
                            End Sub)
            f.ColorPickerDropDown1.PerformClick()
            Assert.NotEqual(Color.Yellow.ToArgb(), chosen.ToArgb())
            ' The first click turns the highlight on in the colour the dialog gave; the second
            ' turns it off, which sets White.
            f.ButtonItem16.PerformClick()
            Assert.Equal(chosen.ToArgb(), f.FastColoredTextBox1.CurrentLineColor.ToArgb())
            f.ButtonItem16.PerformClick()
            Assert.Equal(Color.White, f.FastColoredTextBox1.CurrentLineColor)
        Finally
            Ui.Finish()
        End Try
    End Sub

    <Fact>
    Public Sub RecordAndRunMacro()
        Try
            Dim f = OpenEditor()
            Dim box = f.FastColoredTextBox1
            ' ButtonItem17 starts recording and its second click stops it; the typed tag goes in
            ' at the caret, at the start of the page.
            f.ButtonItem17.PerformClick()
            TypeKeys(box, "<br>")
            f.ButtonItem17.PerformClick()
            box.Select(box.Text.Length, 0)
            ' ButtonItem18 replays the recorded typing at the caret, now at the end, so the tag
            ' appears at both ends.
            f.ButtonItem18.PerformClick()
            Assert.Equal("<br>" & Page & "<br>", box.Text)
        Finally
            Ui.Finish()
        End Try
    End Sub

    <Fact>
    Public Sub AddListGoAndRemoveBookmarks()
        Try
            Dim f = OpenEditor()
            Dim box = f.FastColoredTextBox1
            ' The bookmark controls are on TabItem3.
            f.TabControl1.SelectedTab = f.TabItem3
            For Each line In {3, 5}
                box.Select(box.GetFirstCharIndexFromLine(line), 0)
                f.Button17.PerformClick()
            Next
            Assert.Equal({"Line 4", "Line 6"}, f.ListBox1.Items.Cast(Of String)().ToArray())
            box.Select(0, 0)
            f.btnGo.DropDownItems(1).PerformClick()
            Assert.Equal(5, box.Selection.Start.iLine)
            ' ButtonItem20 goes back to the previous bookmark and ButtonItem21 forward to the
            ' next.
            f.ButtonItem20.PerformClick()
            Assert.Equal(3, box.Selection.Start.iLine)
            f.ButtonItem21.PerformClick()
            Assert.Equal(5, box.Selection.Start.iLine)
            ' Button18 removes the bookmark on the caret's line, 5, from both the list and the Go
            ' menu.
            f.Button18.PerformClick()
            Assert.Equal({"Line 4"}, f.ListBox1.Items.Cast(Of String)().ToArray())
            Assert.Equal(1, f.btnGo.DropDownItems.Count)
        Finally
            Ui.Finish()
        End Try
    End Sub

    <Fact>
    Public Sub ToolboxInsertsLineTextImageVideoLink()
        Try
            Dim f = OpenEditor()
            Dim box = f.FastColoredTextBox1
            ' TabItem1 holds the toolbox; each ButtonItem picks a tool, its text boxes are filled,
            ' and the Button beside them inserts the tag.
            f.TabControl1.SelectedTab = f.TabItem1
            f.ButtonItem1.PerformClick()
            ' 300 is the line's width; its height and the image and video sizes stay at 100, as
            ' the expected text shows.
            f.TextBoxX11.Text = "300"
            f.Button11.PerformClick()
            f.ButtonItem2.PerformClick()
            f.TextBoxX2.Text = "Title"
            f.Button12.PerformClick()
            f.ButtonItem3.PerformClick()
            f.TextBoxX3.Text = "pic.png"
            f.Button13.PerformClick()
            f.ButtonItem4.PerformClick()
            f.TextBoxX8.Text = "abc123"
            f.Button14.PerformClick()
            f.ButtonItem5.PerformClick()
            f.TextBoxX10.Text = "http://example.org/"
            f.TextBoxX9.Text = "Example"
            f.Button15.PerformClick()
            Dim q = Chr(34)
            ' The expected font size and family come from a new FontDialog's Font, as no font is
            ' chosen here.
            Dim font = New FontDialog().Font
            ' Each insert lands at the caret and moves it past the new text, so the tags appear in
            ' the order inserted, all before the page.
            Assert.Equal("<hr noshade=" & q & "noshade" & q & " style=" & q & "color:#000000;background-color:#000000;width:300px;height:100px" & q & ">" &
                         "<font style=" & q & "font-size:" & font.Size & "px" & q & "color=" & q & "000000" & q & "face=" & q & font.FontFamily.Name & q & "><b>Title</b></font>" &
                         "<img src=" & q & "pic.png" & q & " style=" & q & "width:100px;height:100px;" & q & ">" &
                         "<iframe width=" & q & "100" & q & " height=" & q & "100" & q & " src=" & q & "http://www.youtube.com/embed/abc123" & q & " frameborder=" & q & "0" & q & " allowfullscreen></iframe>" &
                         "<font style=" & q & "font-size:" & font.Size & "px" & q & " color=" & q & "#000000" & q & " face=" & q & font.FontFamily.Name & q & "><a href=" & q & "http://example.org/" & q & ">Example</a></font>" & Page, box.Text)
            ' After the link is inserted, TabControl2 shows the link's tab.
            Assert.Same(f.AATabItemLINKTXT, f.TabControl2.SelectedTab)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' The Design view is Mono's WebBrowser (no engine here): the switch itself is what is tested.
    <Fact>
    Public Sub SwitchSourceAndDesign()
        Try
            Dim f = OpenEditor()
            ' In Design view the toolbox is hidden and Buttons 1 to 5 (undo, redo, cut, copy,
            ' paste) are disabled; Source view brings them all back.
            f.TabControl3.SelectedTab = f.TabDesignIT
            Assert.False(f.TabControl1.Visible)
            Assert.False(f.Button1.Enabled Or f.Button2.Enabled Or f.Button3.Enabled Or f.Button4.Enabled Or f.Button5.Enabled)
            f.TabControl3.SelectedTab = f.TabSourceIT
            Assert.True(f.TabControl1.Visible)
            Assert.True(f.Button1.Enabled And f.Button2.Enabled And f.Button3.Enabled And f.Button4.Enabled And f.Button5.Enabled)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' Maximize/restore and minimize ask the window manager, which the tests' display has none of.
    <Fact>
    Public Sub DragWindow()
        Try
            Dim f = OpenEditor()
            Dim start = f.Location
            ' &H201, &H200 and &H202 are the Win32 left-button-down, mouse-move and left-button-up
            ' messages; a drag of 30 right and 15 down must move the window by the same amount.
            Mouse(f.Panel2, &H201, 700, 10)
            Mouse(f.Panel2, &H200, 730, 25)
            Mouse(f.Panel2, &H202, 700, 10)
            Assert.Equal(New Point(start.X + 30, start.Y + 15), f.Location)
        Finally
            Ui.Finish()
        End Try
    End Sub

    ' Shows the editor as the tab's menu does and opens a new temporary HTML file with its Open button.
    Private Shared Function OpenEditor() As DesignModeFRM
        ' Each call writes the page to a new temporary file, so tests never share an input.
        Dim input = TempFile()
        File.WriteAllText(input, Page)
        Dim f = Global.MelreRia.My.MyProject.Forms.DesignModeFRM
        f.Show()
        ' Set up before Button8, which shows the Open dialog.
        AnswerFile("Open", input, "Open")
        f.Button8.PerformClick()
        Return f
    End Function

    Private Shared Function TempFile() As String
        ' A GUID in N format is 32 hex digits with no hyphens, so every call gives a new name in
        ' Ui.Files.
        Return Path.Combine(Ui.Files, "editor-" & Guid.NewGuid().ToString("N") & ".html")
    End Function

    Private Shared Function OpenForm(title As String) As Form
        ' Only visible forms count; First throws when none has the title.
        Return Application.OpenForms.Cast(Of Form)().First(Function(o) o.Visible AndAlso o.Text = title)
    End Function

    Private Shared Sub Mouse(target As Control, msg As Integer, x As Integer, y As Integer)
        ' wParam is 1 (left button down) for press and move and 0 for release; lParam packs y into
        ' the high word and x into the low one, so (730, 25) gives 25 × 65536 + 730 = 1639130.
        Send(target, msg, If(msg = &H202, 0, 1), (y << 16) Or x)
    End Sub

End Class
