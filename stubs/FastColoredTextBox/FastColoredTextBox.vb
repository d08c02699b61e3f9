' Stand-in for FastColoredTextBoxNS (the FastColoredTextBox editor component, not available here):
' a multi-line TextBox doing the editing work the project calls for: undo/redo, cut/copy/paste,
' insert, find/replace/go-to dialogs, read-only ranges, indent, bookmarks by line, macros of typed
' keys and folding tag blocks. It draws no syntax colours: of the look properties only
' CurrentLineColor shows (over the caret's line); the others are kept as given.
Imports System.ComponentModel

Namespace FastColoredTextBoxNS

    Public Enum Language
        ''' <summary>
        ''' Only HTML is defined in this stub; the library's enum also lists other languages, such
        ''' as CSharp, VB and SQL.
        ''' </summary>
        HTML
    End Enum

    ''' <summary>
    ''' This stub is built on the WinForms TextBox, whereas the library's control derives from
    ''' UserControl and draws its own text. Inherited TextBox members therefore behave as TextBox's
    ''' here, not as the library's.
    ''' </summary>
    Public Class FastColoredTextBox
        Inherits TextBox
        Implements ISupportInitialize

        Private Const IndentText As String = "    "
        Private ReadOnly UndoSteps As New List(Of TextEdit)
        Private ReadOnly RedoSteps As New List(Of TextEdit)
        Private ReadOnly ReadOnlySpans As New List(Of TextSpan)
        Private LastText As String = ""
        Private SettingText As Boolean
        Private Replaying As Boolean
        Private Reverting As Boolean
        Private FindDialog As FindDialogForm
        ''' <summary>
        ''' Starts as White in this stub, so a light overlay is painted from the start; the
        ''' library's CurrentLineColor defaults to Transparent, which draws no highlight.
        ''' </summary>
        Private LineColor As Color = Color.White
        Private ReadOnly Folds As New List(Of KeyValuePair(Of String, String))
        Private ReplaceDialog As ReplaceDialogForm

        Public Sub New()
            Multiline = True
            AcceptsReturn = True
            AcceptsTab = True
            WordWrap = False
            ScrollBars = ScrollBars.Both
            Font = New Font(FontFamily.GenericMonospace, 9.75F)
            Bookmarks = New Bookmarks(Me)
            MacrosManager = New MacrosManager(Me)
        End Sub

        Public Property AllowSeveralTextStyleDrawing As Boolean
        Public Property AutoScrollMinSize As Size
        Public Property BackBrush As Brush
        Public Property BookmarkColor As Color = Color.PowderBlue
        Public Property CharHeight As Integer
        Public Property CharWidth As Integer
        Public Property CommentPrefix As String
        ''' <summary>
        ''' These intervals are only stored here and no delayed events are raised. The library
        ''' raises TextChangedDelayed and SelectionChangedDelayed once these intervals pass.
        ''' </summary>
        Public Property DelayedEventsInterval As Integer
        Public Property DelayedTextChangedInterval As Integer
        Public Property DisabledColor As Color
        Public Property FoldingIndicatorColor As Color
        Public Property IsReplaceMode As Boolean
        Public Property Language As Language
        Public Property LeftBracket As Char
        Public Property LeftBracket2 As Char
        Public Property LineNumberColor As Color
        Public Property Paddings As Padding
        Public Property RightBracket As Char
        Public Property RightBracket2 As Char
        Public Property SelectionColor As Color
        Public Property ServiceLinesColor As Color
        Public Property ShowFoldingLines As Boolean
        Public Property TextAreaBorderColor As Color
        Public Property Zoom As Integer = 100

        ' White, as the box, shows no highlight.
        Public Property CurrentLineColor As Color
            Get
                Return LineColor
            End Get
            Set(value As Color)
                LineColor = value
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property Bookmarks As Bookmarks
        Public ReadOnly Property MacrosManager As MacrosManager

        ' Text given by code is a new document: the read-only ranges and folds of the old one are
        ' dropped. Read, the text has its folded blocks back in place.
        Public Overrides Property Text As String
            Get
                Dim t As String = MyBase.Text
                For i As Integer = Folds.Count - 1 To 0 Step -1
                    t = t.Replace(Folds(i).Key, Folds(i).Value)
                Next
                Return t
            End Get
            Set(value As String)
                Folds.Clear()
                SettingText = True
                MyBase.Text = value
                SettingText = False
            End Set
        End Property

        Public ReadOnly Property Selection As Range
            Get
                Return New Range(Me, SelectionStart, SelectionLength)
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Shadows Sub Clear()
            Text = ""
        End Sub

        Public Sub InsertText(text As String)
            ReplaceRange(SelectionStart, SelectionLength, text)
            ScrollToCaret()
        End Sub

        Public Shadows Sub Undo()
            If UndoSteps.Count = 0 Then Return
            Dim edit As TextEdit = UndoSteps(UndoSteps.Count - 1)
            UndoSteps.RemoveAt(UndoSteps.Count - 1)
            Replaying = True
            ReplaceRange(edit.Position, edit.Inserted.Length, edit.Removed)
            Replaying = False
            RedoSteps.Add(edit)
        End Sub

        Public Sub Redo()
            If RedoSteps.Count = 0 Then Return
            Dim edit As TextEdit = RedoSteps(RedoSteps.Count - 1)
            RedoSteps.RemoveAt(RedoSteps.Count - 1)
            Replaying = True
            ReplaceRange(edit.Position, edit.Removed.Length, edit.Inserted)
            Replaying = False
            UndoSteps.Add(edit)
        End Sub

        Public Sub ShowFindDialog()
            If FindDialog Is Nothing OrElse FindDialog.IsDisposed Then FindDialog = New FindDialogForm(Me)
            If SelectionLength > 0 Then FindDialog.FindBox.Text = SelectedText
            FindDialog.Show(FindForm())
            FindDialog.Activate()
        End Sub

        Public Sub ShowReplaceDialog()
            If ReplaceDialog Is Nothing OrElse ReplaceDialog.IsDisposed Then ReplaceDialog = New ReplaceDialogForm(Me)
            If SelectionLength > 0 Then ReplaceDialog.FindBox.Text = SelectedText
            ReplaceDialog.Show(FindForm())
            ReplaceDialog.Activate()
        End Sub

        Public Sub ShowGoToDialog()
            Using dialog As New GoToDialogForm(Me)
                dialog.ShowDialog(FindForm())
            End Using
        End Sub

        ' The lines of the tag block that opens on iLine, down to the line that closes it, leave the
        ' box for a marker at the end of iLine; a double-click on the marker's line puts them back.
        Public Sub CollapseFoldingBlock(iLine As Integer)
            If iLine < 0 OrElse iLine >= LinesCount Then Return
            Dim line As String = LineText(iLine)
            If Folds.Any(Function(f) line.Contains(f.Key)) Then Return
            Dim depth As Integer = OpenedTags(line)
            Dim last As Integer = iLine
            While depth > 0 AndAlso last < LinesCount - 1
                last += 1
                depth += OpenedTags(LineText(last))
            End While
            If last = iLine OrElse depth > 0 Then Return
            Dim start As Integer = LineStart(iLine) + line.Length
            Dim finish As Integer = LineStart(last) + LineText(last).Length
            Dim marker As String = " [+" & (last - iLine) & " lines #" & (Folds.Count + 1) & "]"
            ' Unlike the library, where folding only hides lines and leaves the text as it is, the
            ' folded lines really leave the box here. SelectionStart, LinesCount, LineOf and
            ' bookmark lines count the marker line instead of the hidden lines. Only the Text
            ' getter puts the hidden lines back.
            Folds.Add(New KeyValuePair(Of String, String)(marker, ShownText.Substring(start, finish - start)))
            ReplaceRange(start, finish - start, marker)
        End Sub

        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            Dim iLine As Integer = LineOf(SelectionStart)
            Dim line As String = LineText(iLine)
            Dim fold = Folds.LastOrDefault(Function(f) line.Contains(f.Key))
            If fold.Key IsNot Nothing Then ReplaceRange(LineStart(iLine) + line.IndexOf(fold.Key), fold.Key.Length, fold.Value)
        End Sub

        Public Sub IncreaseIndent()
            IndentSelectedLines(Function(line) IndentText & line)
        End Sub

        Public Sub DecreaseIndent()
            IndentSelectedLines(Function(line)
                                    If line.StartsWith(vbTab) Then Return line.Substring(1)
                                    Dim n As Integer = 0
                                    While n < IndentText.Length AndAlso n < line.Length AndAlso line(n) = " "c
                                        n += 1
                                    End While
                                    Return line.Substring(n)
                                End Function)
        End Sub

        ' HTML indent: the previous non-blank line's indent, one step more after a line that opens
        ' more tags than it closes, one step less for a line starting with a closing tag.
        Public Sub DoAutoIndent(iLine As Integer)
            If iLine < 0 OrElse iLine >= LinesCount Then Return
            Dim indent As Integer = 0
            For i As Integer = iLine - 1 To 0 Step -1
                Dim prev As String = LineText(i)
                If prev.Trim() <> "" Then
                    indent = LeadingWidth(prev)
                    If OpenedTags(prev) > 0 Then indent += IndentText.Length
                    Exit For
                End If
            Next
            Dim line As String = LineText(iLine)
            Dim body As String = line.TrimStart(" "c, vbTab(0))
            If body.StartsWith("</") Then indent = Math.Max(0, indent - IndentText.Length)
            Dim start As Integer = LineStart(iLine)
            ReplaceRange(start, line.Length - body.Length, New String(" "c, indent))
            SelectionStart = start + indent
        End Sub

        Public Sub BookmarkLine(iLine As Integer)
            Bookmarks.Add(iLine)
        End Sub

        Public Function GotoNextBookmark(iLine As Integer) As Boolean
            Dim target As Bookmark = Bookmarks.FirstOrDefault(Function(b) b.LineIndex > iLine)
            If target Is Nothing Then target = Bookmarks.FirstOrDefault()
            If target Is Nothing Then Return False
            target.DoVisible()
            Return True
        End Function

        Public Function GotoPrevBookmark(iLine As Integer) As Boolean
            Dim target As Bookmark = Bookmarks.LastOrDefault(Function(b) b.LineIndex < iLine)
            If target Is Nothing Then target = Bookmarks.LastOrDefault()
            If target Is Nothing Then Return False
            target.DoVisible()
            Return True
        End Function

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            If keyData = (Keys.Control Or Keys.Z) Then
                Undo()
                Return True
            ElseIf keyData = (Keys.Control Or Keys.Y) Then
                Redo()
                Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If MacrosManager.IsRecording AndAlso MacrosManager.IsReplayKey(e.KeyData) Then MacrosManager.Record(e.KeyData)
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If MacrosManager.IsRecording AndAlso (e.KeyChar >= " "c OrElse e.KeyChar = vbCr OrElse e.KeyChar = vbTab) Then MacrosManager.Record(e.KeyChar)
            MyBase.OnKeyPress(e)
        End Sub

        ' Every change, however made, is compared with the text before it: a change that touches a
        ' read-only range is put back; otherwise it becomes an undo step and moves bookmarks and
        ' read-only ranges that lie after it.
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            If Reverting OrElse UndoSteps Is Nothing Then Return
            Dim now As String = MyBase.Text
            If now = LastText Then
                MyBase.OnTextChanged(e)
                Return
            End If
            Dim p As Integer = 0
            While p < now.Length AndAlso p < LastText.Length AndAlso now(p) = LastText(p)
                p += 1
            End While
            Dim s As Integer = 0
            While s < now.Length - p AndAlso s < LastText.Length - p AndAlso now(now.Length - 1 - s) = LastText(LastText.Length - 1 - s)
                s += 1
            End While
            Dim edit As New TextEdit With {.Position = p, .Removed = LastText.Substring(p, LastText.Length - p - s), .Inserted = now.Substring(p, now.Length - p - s)}
            If SettingText Then
                ReadOnlySpans.Clear()
            ElseIf Not Replaying AndAlso ReadOnlySpans.Any(Function(r) r.Touches(edit)) Then
                Reverting = True
                MyBase.Text = LastText
                SelectionStart = p
                Reverting = False
                Return
            End If
            Dim delta As Integer = edit.Inserted.Length - edit.Removed.Length
            For Each r As TextSpan In ReadOnlySpans
                If r.Start >= p + edit.Removed.Length Then r.Start += delta
            Next
            Dim editLine As Integer = CountLines(LastText, p)
            Dim lineDelta As Integer = CountLines(edit.Inserted, edit.Inserted.Length) - CountLines(edit.Removed, edit.Removed.Length)
            Bookmarks.Shift(editLine, lineDelta)
            If Not Replaying Then
                UndoSteps.Add(edit)
                RedoSteps.Clear()
            End If
            LastText = now
            MyBase.OnTextChanged(e)
        End Sub

        Friend Sub SetReadOnly(start As Integer, length As Integer, value As Boolean)
            If value Then
                If length > 0 Then ReadOnlySpans.Add(New TextSpan With {.Start = start, .Length = length})
            Else
                ReadOnlySpans.RemoveAll(Function(r) r.Overlaps(start, length))
            End If
        End Sub

        Friend Function IsReadOnly(start As Integer, length As Integer) As Boolean
            Return ReadOnlySpans.Any(Function(r) r.Overlaps(start, length))
        End Function

        ' The caret's line is painted over in CurrentLineColor after the box paints itself.
        Protected Overrides Sub WndProc(ByRef m As Message)
            MyBase.WndProc(m)
            If m.Msg <> &HF OrElse LineColor.A = 0 Then Return
            Dim y As Integer = GetPositionFromCharIndex(LineStart(LineOf(SelectionStart))).Y
            Using g As Graphics = CreateGraphics(), b As New SolidBrush(Color.FromArgb(80, LineColor))
                g.FillRectangle(b, 0, y, ClientSize.Width, Font.Height)
            End Using
        End Sub

        Protected Overrides Sub OnKeyUp(e As KeyEventArgs)
            MyBase.OnKeyUp(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Invalidate()
        End Sub

        Friend ReadOnly Property ShownText As String
            Get
                Return MyBase.Text
            End Get
        End Property

        Friend Sub ReplaceRange(start As Integer, length As Integer, value As String)
            SelectionStart = start
            SelectionLength = length
            SelectedText = value
            SelectionStart = start + value.Length
            SelectionLength = 0
        End Sub

        Friend ReadOnly Property LinesCount As Integer
            Get
                Return CountLines(ShownText, ShownText.Length) + 1
            End Get
        End Property

        Friend Function LineOf(index As Integer) As Integer
            Return CountLines(ShownText, index)
        End Function

        Friend Function LineStart(iLine As Integer) As Integer
            Dim t As String = ShownText
            Dim pos As Integer = 0
            For i As Integer = 1 To Math.Min(iLine, LinesCount - 1)
                pos = t.IndexOf(vbLf, pos) + 1
            Next
            Return pos
        End Function

        Friend Function LineText(iLine As Integer) As String
            Dim t As String = ShownText
            Dim start As Integer = LineStart(iLine)
            Dim finish As Integer = t.IndexOf(vbLf, start)
            If finish < 0 Then finish = t.Length
            If finish > start AndAlso t(finish - 1) = vbCr Then finish -= 1
            Return t.Substring(start, finish - start)
        End Function

        Friend Sub GoToLine(iLine As Integer)
            SelectionStart = LineStart(Math.Max(0, Math.Min(iLine, LinesCount - 1)))
            SelectionLength = 0
            ScrollToCaret()
            Invalidate()
        End Sub

        Friend Function FindNext(pattern As String, matchCase As Boolean) As Boolean
            If pattern = "" Then Return False
            Dim kind As StringComparison = If(matchCase, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase)
            Dim from As Integer = SelectionStart + SelectionLength
            Dim found As Integer = If(from <= ShownText.Length, ShownText.IndexOf(pattern, from, kind), -1)
            If found < 0 Then found = ShownText.IndexOf(pattern, 0, kind)
            If found < 0 Then Return False
            SelectionStart = found
            SelectionLength = pattern.Length
            ScrollToCaret()
            Return True
        End Function

        Friend Function ReplaceAll(pattern As String, replacement As String, matchCase As Boolean) As Integer
            If pattern = "" Then Return 0
            Dim kind As StringComparison = If(matchCase, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase)
            Dim count As Integer = 0
            Dim found As Integer = ShownText.IndexOf(pattern, 0, kind)
            While found >= 0
                Dim before As String = ShownText
                ReplaceRange(found, pattern.Length, replacement)
                If ShownText = before Then
                    found += pattern.Length
                Else
                    count += 1
                    found += replacement.Length
                End If
                found = If(found <= ShownText.Length, ShownText.IndexOf(pattern, found, kind), -1)
            End While
            Return count
        End Function

        Private Sub IndentSelectedLines(change As Func(Of String, String))
            Dim firstLine As Integer = LineOf(SelectionStart)
            Dim lastLine As Integer = LineOf(SelectionStart + SelectionLength)
            Dim hadSelection As Boolean = SelectionLength > 0
            Dim caretLine As String = LineText(firstLine)
            Dim caretColumn As Integer = SelectionStart - LineStart(firstLine)
            Dim start As Integer = LineStart(firstLine)
            Dim lines As New List(Of String)
            For i As Integer = firstLine To lastLine
                lines.Add(change(LineText(i)))
            Next
            Dim finish As Integer = LineStart(lastLine) + LineText(lastLine).Length
            Dim block As String = RejoinLines(start, finish, lines)
            ReplaceRange(start, finish - start, block)
            If hadSelection Then
                SelectionStart = start
                SelectionLength = block.Length
            Else
                SelectionStart = start + Math.Max(0, caretColumn + lines(0).Length - caretLine.Length)
            End If
        End Sub

        ' Joins changed lines with the line breaks the text had between them.
        Private Function RejoinLines(start As Integer, finish As Integer, lines As List(Of String)) As String
            Dim breaks As New List(Of String)
            Dim t As String = ShownText
            Dim pos As Integer = t.IndexOf(vbLf, start)
            While pos >= 0 AndAlso pos < finish
                breaks.Add(If(pos > 0 AndAlso t(pos - 1) = vbCr, vbCrLf, vbLf))
                pos = t.IndexOf(vbLf, pos + 1)
            End While
            Dim sb As New System.Text.StringBuilder(lines(0))
            For i As Integer = 1 To lines.Count - 1
                sb.Append(breaks(i - 1)).Append(lines(i))
            Next
            Return sb.ToString()
        End Function

        Private Shared Function CountLines(t As String, upTo As Integer) As Integer
            Dim n As Integer = 0
            For i As Integer = 0 To Math.Min(upTo, t.Length) - 1
                If t(i) = vbLf Then n += 1
            Next
            Return n
        End Function

        Private Shared Function LeadingWidth(line As String) As Integer
            Dim w As Integer = 0
            For Each c As Char In line
                If c = " "c Then
                    w += 1
                ElseIf c = vbTab Then
                    w += IndentText.Length
                Else
                    Exit For
                End If
            Next
            Return w
        End Function

        Private Shared ReadOnly VoidTags As String() = {"br", "hr", "img", "input", "link", "meta"}

        Private Shared Function OpenedTags(line As String) As Integer
            Dim n As Integer = 0
            For Each m As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(line, "<(/?)([A-Za-z][A-Za-z0-9]*)[^>]*?(/?)>")
                If m.Groups(1).Value = "/" Then
                    n -= 1
                ElseIf m.Groups(3).Value = "" AndAlso Not VoidTags.Contains(m.Groups(2).Value.ToLower()) Then
                    n += 1
                End If
            Next
            Return n
        End Function

        Private Class TextEdit
            Public Position As Integer
            Public Removed As String
            Public Inserted As String
        End Class

        Private Class TextSpan
            Public Start As Integer
            Public Length As Integer

            Public Function Overlaps(from As Integer, count As Integer) As Boolean
                If count = 0 Then Return from >= Start AndAlso from <= Start + Length
                Return from < Start + Length AndAlso from + count > Start
            End Function

            ' Removing text inside the range, or inserting strictly within it, changes it.
            Public Function Touches(edit As TextEdit) As Boolean
                If edit.Removed.Length > 0 AndAlso edit.Position < Start + Length AndAlso edit.Position + edit.Removed.Length > Start Then Return True
                Return edit.Inserted.Length > 0 AndAlso edit.Position > Start AndAlso edit.Position < Start + Length
            End Function
        End Class
    End Class

    Public Class Range
        Private ReadOnly Owner As FastColoredTextBox
        Private ReadOnly StartIndex As Integer
        Private ReadOnly Length As Integer

        Friend Sub New(owner As FastColoredTextBox, startIndex As Integer, length As Integer)
            Me.Owner = owner
            Me.StartIndex = startIndex
            Me.Length = length
        End Sub

        Public ReadOnly Property Start As Place
            Get
                Return New Place With {.iLine = Owner.LineOf(StartIndex)}
            End Get
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return Owner.IsReadOnly(StartIndex, Length)
            End Get
            Set(value As Boolean)
                Owner.SetReadOnly(StartIndex, Length, value)
            End Set
        End Property
    End Class

    Public Structure Place
        ''' <summary>
        ''' Only the line is set in this stub; the library's Place also carries the column as iChar.
        ''' </summary>
        Public iLine As Integer
    End Structure

    Public Class Bookmark
        Private ReadOnly Owner As FastColoredTextBox

        Friend Sub New(owner As FastColoredTextBox, lineIndex As Integer)
            Me.Owner = owner
            Me.LineIndex = lineIndex
        End Sub

        Public Property LineIndex As Integer

        Public ReadOnly Property Name As String
            Get
                Return "Line " & (LineIndex + 1)
            End Get
        End Property

        Public Sub DoVisible()
            Owner.GoToLine(LineIndex)
        End Sub
    End Class

    ' Bookmarks in line order, one per line.
    Public Class Bookmarks
        Implements IEnumerable(Of Bookmark)

        Private ReadOnly Owner As FastColoredTextBox
        Private ReadOnly Items As New List(Of Bookmark)

        Friend Sub New(owner As FastColoredTextBox)
            Me.Owner = owner
        End Sub

        Public Sub Add(lineIndex As Integer)
            If Items.Any(Function(b) b.LineIndex = lineIndex) Then Return
            Items.Add(New Bookmark(Owner, lineIndex))
            Items.Sort(Function(a, b) a.LineIndex.CompareTo(b.LineIndex))
        End Sub

        Public Sub Remove(lineIndex As Integer)
            Items.RemoveAll(Function(b) b.LineIndex = lineIndex)
        End Sub

        ' Lines after an edit on line editLine move by lineDelta; lines removed by it join editLine.
        Friend Sub Shift(editLine As Integer, lineDelta As Integer)
            If lineDelta = 0 Then Return
            For Each b As Bookmark In Items
                If b.LineIndex > editLine Then b.LineIndex = Math.Max(editLine, b.LineIndex + lineDelta)
            Next
            Dim seen As New HashSet(Of Integer)
            Items.RemoveAll(Function(b) Not seen.Add(b.LineIndex))
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of Bookmark) Implements IEnumerable(Of Bookmark).GetEnumerator
            Return Items.ToList().GetEnumerator()
        End Function

        Private Function GetEnumerator1() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ' Records the keys typed while IsRecording and types them again into the box.
    Public Class MacrosManager
        Private ReadOnly Owner As FastColoredTextBox
        Private ReadOnly Recorded As New List(Of Object)
        Private Recording As Boolean

        Friend Sub New(owner As FastColoredTextBox)
            Me.Owner = owner
        End Sub

        Public Property IsRecording As Boolean
            Get
                Return Recording
            End Get
            Set(value As Boolean)
                If value AndAlso Not Recording Then Recorded.Clear()
                Recording = value
            End Set
        End Property

        Friend Shared Function IsReplayKey(key As Keys) As Boolean
            Select Case key
                Case Keys.Back, Keys.Delete, Keys.Left, Keys.Right, Keys.Up, Keys.Down, Keys.Home, Keys.End
                    Return True
            End Select
            Return False
        End Function

        Friend Sub Record(key As Object)
            Recorded.Add(key)
        End Sub

        Public Sub ExecuteMacros()
            Dim wasRecording As Boolean = Recording
            Recording = False
            For Each item As Object In Recorded.ToList()
                If TypeOf item Is Char Then
                    Dim c As Char = CChar(item)
                    Owner.InsertText(If(c = vbCr, Environment.NewLine, c.ToString()))
                Else
                    Replay(CType(item, Keys))
                End If
            Next
            Recording = wasRecording
        End Sub

        Private Sub Replay(key As Keys)
            Dim t As String = Owner.ShownText
            Dim caret As Integer = Owner.SelectionStart
            Dim line As Integer = Owner.LineOf(caret)
            Dim lineStart As Integer = Owner.LineStart(line)
            Select Case key
                Case Keys.Back
                    If Owner.SelectionLength > 0 Then
                        Owner.ReplaceRange(caret, Owner.SelectionLength, "")
                    ElseIf caret > 0 Then
                        Dim n As Integer = If(caret > 1 AndAlso t.Substring(caret - 2, 2) = vbCrLf, 2, 1)
                        Owner.ReplaceRange(caret - n, n, "")
                    End If
                Case Keys.Delete
                    If Owner.SelectionLength > 0 Then
                        Owner.ReplaceRange(caret, Owner.SelectionLength, "")
                    ElseIf caret < t.Length Then
                        Dim n As Integer = If(caret + 1 < t.Length AndAlso t.Substring(caret, 2) = vbCrLf, 2, 1)
                        Owner.ReplaceRange(caret, n, "")
                    End If
                Case Keys.Left
                    MoveCaret(If(caret > 1 AndAlso t.Substring(caret - 2, 2) = vbCrLf, caret - 2, Math.Max(0, caret - 1)))
                Case Keys.Right
                    MoveCaret(If(caret + 1 < t.Length AndAlso t.Substring(caret, 2) = vbCrLf, caret + 2, Math.Min(t.Length, caret + 1)))
                Case Keys.Home
                    MoveCaret(lineStart)
                Case Keys.End
                    MoveCaret(lineStart + Owner.LineText(line).Length)
                Case Keys.Up, Keys.Down
                    Dim target As Integer = line + If(key = Keys.Up, -1, 1)
                    If target >= 0 AndAlso target < Owner.LinesCount Then
                        MoveCaret(Owner.LineStart(target) + Math.Min(caret - lineStart, Owner.LineText(target).Length))
                    End If
            End Select
        End Sub

        Private Sub MoveCaret(position As Integer)
            Owner.SelectionStart = position
            Owner.SelectionLength = 0
        End Sub
    End Class

End Namespace
