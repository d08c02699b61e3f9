' Stand-in for FastColoredTextBoxNS (not available here): the find, replace and go-to dialogs
' that FastColoredTextBox.ShowFindDialog, ShowReplaceDialog and ShowGoToDialog open.
Namespace FastColoredTextBoxNS

    Friend Class FindDialogForm
        Inherits Form

        Protected ReadOnly Editor As FastColoredTextBox
        Friend ReadOnly FindBox As New TextBox With {.Name = "FindBox", .Location = New Point(90, 12), .Width = 200}
        ''' <summary>
        ''' Match case is the only search option in these forms; the library's find and replace
        ''' forms also offer whole-word and regular-expression matching.
        ''' </summary>
        Friend ReadOnly MatchCaseBox As New CheckBox With {.Name = "MatchCaseBox", .Text = "Match case", .Location = New Point(90, 70), .AutoSize = True}
        Friend ReadOnly FindNextButton As New Button With {.Name = "FindNextButton", .Text = "Find next", .Location = New Point(300, 10), .Width = 90}
        Friend ReadOnly CloseButton As New Button With {.Name = "CloseButton", .Text = "Close", .Location = New Point(300, 100), .Width = 90}
        Friend ReadOnly StatusLabel As New Label With {.Name = "StatusLabel", .Location = New Point(12, 105), .AutoSize = True}

        Public Sub New(editor As FastColoredTextBox)
            Me.Editor = editor
            Text = "Find"
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Size(400, 135)
            Controls.Add(New Label With {.Text = "Find what:", .Location = New Point(12, 15), .AutoSize = True})
            Controls.AddRange(New Control() {FindBox, MatchCaseBox, FindNextButton, CloseButton, StatusLabel})
            AcceptButton = FindNextButton
            CancelButton = CloseButton
            AddHandler FindNextButton.Click, Sub() FindNext()
            AddHandler CloseButton.Click, Sub() Close()
        End Sub

        Protected Sub FindNext()
            StatusLabel.Text = If(Editor.FindNext(FindBox.Text, MatchCaseBox.Checked), "", "Not found")
        End Sub
    End Class

    Friend Class ReplaceDialogForm
        Inherits FindDialogForm

        Friend ReadOnly ReplaceBox As New TextBox With {.Name = "ReplaceBox", .Location = New Point(90, 40), .Width = 200}
        Friend ReadOnly ReplaceButton As New Button With {.Name = "ReplaceButton", .Text = "Replace", .Location = New Point(300, 40), .Width = 90}
        Friend ReadOnly ReplaceAllButton As New Button With {.Name = "ReplaceAllButton", .Text = "Replace all", .Location = New Point(300, 70), .Width = 90}

        Public Sub New(editor As FastColoredTextBox)
            MyBase.New(editor)
            Text = "Replace"
            Controls.Add(New Label With {.Text = "Replace with:", .Location = New Point(12, 43), .AutoSize = True})
            Controls.AddRange(New Control() {ReplaceBox, ReplaceButton, ReplaceAllButton})
            AddHandler ReplaceButton.Click, Sub() ReplaceOne()
            AddHandler ReplaceAllButton.Click, Sub() StatusLabel.Text = Editor.ReplaceAll(FindBox.Text, ReplaceBox.Text, MatchCaseBox.Checked) & " replaced"
        End Sub

        ' Replaces the found text that is selected, then finds the next one.
        Private Sub ReplaceOne()
            If FindBox.Text <> "" AndAlso String.Compare(Editor.SelectedText, FindBox.Text, Not MatchCaseBox.Checked) = 0 Then
                Editor.InsertText(ReplaceBox.Text)
            End If
            FindNext()
        End Sub
    End Class

    Friend Class GoToDialogForm
        Inherits Form

        Friend ReadOnly LineBox As New NumericUpDown With {.Name = "LineBox", .Location = New Point(12, 30), .Width = 200, .Minimum = 1}
        Friend ReadOnly OkButton As New Button With {.Name = "OkButton", .Text = "OK", .Location = New Point(56, 65), .DialogResult = DialogResult.OK}
        Friend ReadOnly CancelButton1 As New Button With {.Name = "CancelButton1", .Text = "Cancel", .Location = New Point(137, 65), .DialogResult = DialogResult.Cancel}

        Public Sub New(editor As FastColoredTextBox)
            Text = "Go to line"
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Size(224, 100)
            LineBox.Maximum = editor.LinesCount
            LineBox.Value = editor.LineOf(editor.SelectionStart) + 1
            Controls.Add(New Label With {.Text = "Line number (1 - " & editor.LinesCount & "):", .Location = New Point(12, 10), .AutoSize = True})
            Controls.AddRange(New Control() {LineBox, OkButton, CancelButton1})
            AcceptButton = OkButton
            CancelButton = CancelButton1
            AddHandler OkButton.Click, Sub() editor.GoToLine(CInt(LineBox.Value) - 1)
        End Sub
    End Class

End Namespace
