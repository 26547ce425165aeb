''' <summary>The Edit menu and the status bar.</summary>
Public Module EditTests

    ''' <summary>
    ''' Undo and Redo act on the typed text as one step, so "abc" goes and comes back whole. Ctrl+Y
    ''' must also redo, and clearing the undo memory resets the context menu's label to plain
    ''' "Undo".
    ''' </summary>
    Public Sub UndoRedoAndClearUndoMemory()
        Type("abc")
        Check(Form1.UndoToolStripMenuItem.Text.StartsWith("Undo "), "the Undo label does not follow the edit")
        Form1.UndoToolStripMenuItem.PerformClick()
        Same("", EditorText(), "Undo")
        Form1.RedoToolStripMenuItem.PerformClick()
        Same("abc", EditorText(), "Redo")
        ' Sends a key through the form's protected ProcessCmdKey by reflection, with a WM_KEYDOWN
        ' message (&H100) aimed at the editor, the way a real key press arrives.
        Dim press = Sub(key As Keys) Form1.GetType().GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Form1, New Object() {Message.Create(Form1.RichTextBox1.Handle, &H100, IntPtr.Zero, IntPtr.Zero), key})
        Form1.UndoToolStripMenuItem.PerformClick()
        ' After the undo the text is empty, and Ctrl+X must leave it empty rather than redo.
        press(Keys.Control Or Keys.X)
        Same("", EditorText(), "Ctrl+X, the key of Cut, redoes")
        press(Keys.Control Or Keys.Y)
        Same("abc", EditorText(), "Redo by Ctrl+Y")
        Form1.ClearUndoMemoryToolStripMenuItem.PerformClick()
        Check(Not Form1.RichTextBox1.CanUndo, "undo memory kept")
        Same("Undo", Form1.UndoToolStripMenuItem1.Text, "context menu label")
        ScrollPastTheCaret()
        Type("new ")
        ' The undo must take away "new " even though the caret sits above the visible part of the
        ' text.
        ScrollPastTheCaret(True)
        Form1.UndoToolStripMenuItem.PerformClick()
        Check(Not EditorText().StartsWith("new "), "Undo with the caret above the view")
    End Sub

    ''' <summary>
    ''' "copy me" has 7 characters. Cutting offsets 0 to 5 removes "copy " and leaves "me", and
    ''' pasting at offset 2 gives "mecopy ".
    ''' </summary>
    Public Sub ClipboardAndSelection()
        Form1.RichTextBox1.Text = "copy me"
        Form1.SelectAllToolStripMenuItem.PerformClick()
        Same(7, Form1.RichTextBox1.SelectionLength, "Select All")
        Form1.CopyToolStripMenuItem.PerformClick()
        Same("copy me", Clipboard.GetText(), "Copy")
        Form1.DeselectAllToolStripMenuItem.PerformClick()
        Same(0, Form1.RichTextBox1.SelectionLength, "Deselect All")
        Form1.RichTextBox1.Select(0, 5)
        Form1.CutToolStripMenuItem.PerformClick()
        Same("me", EditorText(), "Cut")
        Same("copy ", Clipboard.GetText(), "Cut to the clipboard")
        Form1.RichTextBox1.Select(2, 0)
        Form1.PasteToolStripMenuItem.PerformClick()
        Same("mecopy ", EditorText(), "Paste")
        Form1.ClearClipboardToolStripMenuItem.PerformClick()
        Check(Not Clipboard.ContainsText(), "Clear Clipboard")
        ScrollPastTheCaret()
        Form1.ActiveControl = Nothing
        Form1.PasteToolStripMenuItem.PerformClick()
        Check(EditorText().StartsWith("line 1" & vbLf), "Paste of an empty clipboard with the caret above the view")
    End Sub

    ''' <summary>
    ''' The answered separator splits the whole text, or only the selection. In "x;y z;w" the first
    ''' three characters "x;y" become two lines, while " z;w" stays as it is, separators included.
    ''' </summary>
    Public Sub ConvertItemsToList()
        Form1.RichTextBox1.Text = "a, b, c"
        Answer("input:, ")
        Form1.ToListToolStripMenuItem.PerformClick()
        Same("a" & vbLf & "b" & vbLf & "c", EditorText(), "whole text")
        Form1.RichTextBox1.Text = "x;y z;w"
        Form1.RichTextBox1.Select(0, 3)
        Answer("input:;")
        Form1.ConvertItemsToListToolStripMenuItem.PerformClick()
        Same("x" & vbLf & "y z;w", EditorText(), "selection")
        Answer("Cancel")
        Form1.ToListToolStripMenuItem.PerformClick()
        Same("x" & vbLf & "y z;w", EditorText(), "Cancel changes nothing")
    End Sub

    ''' <summary>
    ''' Ranges: 4 to 7 is "Two", 0 to 7 is "one TWO", and 8 to 13 is "three", which reverses to
    ''' "eerht".
    ''' </summary>
    Public Sub SelectionCaseAndReverse()
        Form1.RichTextBox1.Text = "one Two three"
        Form1.RichTextBox1.Select(4, 3)
        Form1.ToUppercaseToolStripMenuItem.PerformClick()
        Same("one TWO three", EditorText(), "To Uppercase")
        Form1.RichTextBox1.Select(0, 7)
        Form1.ToLowercaseToolStripMenuItem.PerformClick()
        Same("one two three", EditorText(), "To Lowercase")
        Form1.RichTextBox1.Select(8, 5)
        Form1.ReverseTextToolStripMenuItem.PerformClick()
        Same("one two eerht", EditorText(), "Reverse Text")
    End Sub

    Public Sub GotoAndDateTime()
        Form1.RichTextBox1.Text = "line one" & vbLf & "line two"
        Form1.EndOfDocumentToolStripMenuItem.PerformClick()
        ' "line one", a line feed and "line two" make 8 + 1 + 8 = 17 characters, so the end of the
        ' document is offset 17.
        Same(17, Form1.RichTextBox1.SelectionStart, "Goto End")
        Form1.CursorLocationToolStripMenuItem.PerformClick()
        Form1.StartOfDocumentToolStripMenuItem.PerformClick()
        Same(0, Form1.RichTextBox1.SelectionStart, "Goto Start")
        Form1.CurrentDateTimeToolStripMenuItem.PerformClick()
        Dim stamp As Date
        ' The stamp goes in at the caret, before "line", and must parse as a date within two
        ' minutes of now.
        Check(Date.TryParse(EditorText().Substring(0, EditorText().IndexOf("line")), stamp) AndAlso Math.Abs((Now - stamp).TotalMinutes) < 2, "no current date and time at the caret: " & EditorText())
    End Sub

    Public Sub Statistics()
        OpenFile(MakeFile("statistics.txt", "alpha beta" & vbLf & vbLf & "gamma delta epsilon"))
        Form1.SelectAllToolStripMenuItem.PerformClick()
        Raise(Form1.RichTextBox1, "OnKeyUp", New KeyEventArgs(Keys.Right))
        Same(" 4", Form1.RTBLine.Text, "line at the end of all the text selected")
        Same("32", Form1.LengthStatusLabel.Text.Trim(), "length")
        Answer("OK")
        Form1.StatisticsToolStripMenuItem.PerformClick()
        ' Without wrapping, the message goes on to a line count, which is left open here. With
        ' wrapping, it must end after the word count.
        Check(Prompted("Statistics", "Total Characters: 32" & vbNewLine & "Total Words: 5" & vbNewLine & "Total Lines: "), "with Word Wrap off")
        Form1.WordWrapToolStripMenuItem.PerformClick()
        Try
            Answer("OK")
            Form1.StatisticsToolStripMenuItem.PerformClick()
            Check(Prompts.Last().EndsWith("Total Words: 5"), "with Word Wrap on, no line count")
        Finally
            ' Word Wrap is switched back off in Finally so that later tests start unwrapped.
            Form1.WordWrapToolStripMenuItem.PerformClick()
        End Try
        ScrollPastTheCaret()
        Answer("OK")
        Form1.StatisticsToolStripMenuItem.PerformClick()
        ' The text from ScrollPastTheCaret is expected to hold 200 lines.
        Check(Prompted("Statistics", "Total Lines: 200"), "with the caret above the view")
    End Sub

    Public Sub StatusBarLineColumnLength()
        Form1.RichTextBox1.Text = "ab" & vbLf & "cde"
        Form1.RichTextBox1.Select(5, 0)
        Raise(Form1.RichTextBox1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Same(" 2", Form1.RTBLine.Text, "line")
        Same(" 3", Form1.RTBColumn.Text, "column")
        Same("6", Form1.LengthStatusLabel.Text, "length")
        Form1.RichTextBox1.Select(1, 0)
        Functions.LineStatusInfo()
        Same(" 1", Form1.RTBLine.Text, "line")
        Same(" 2", Form1.RTBColumn.Text, "column")
        Form1.RichTextBox1.Select(4, 0)
        Raise(Form1.RichTextBox1, "OnKeyUp", New KeyEventArgs(Keys.Right))
        Same(" 2", Form1.RTBColumn.Text, "column after an arrow key")
        ScrollPastTheCaret()
        Raise(Form1.RichTextBox1, "OnKeyUp", New KeyEventArgs(Keys.Up))
        Same(" 1", Form1.RTBLine.Text, "line with the caret above the view")
    End Sub

End Module
