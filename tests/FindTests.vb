''' <summary>The Find dialog, Goto Line, line removal, the quick search panel and sorting.</summary>
Public Module FindTests

    Private Const Sample As String = "alpha beta" & vbLf & "gamma alpha" & vbLf & "delta" & vbLf & "alpha"

    ''' <summary>
    ''' Sets the search text before clicking, so each call searches from the current selection with
    ''' whatever direction, case and whole-word options are checked at that moment.
    ''' </summary>
    Private Sub FindNext(ByVal text As String)
        FormFind.txtFind.Text = text
        FormFind.btnFindNext.PerformClick()
    End Sub

    ''' <summary>
    ''' Compares start and length as one "start+length" string, so a failure message shows both
    ''' numbers together.
    ''' </summary>
    Private Sub Selected(ByVal start As Integer, ByVal length As Integer, ByVal what As String)
        Same(start & "+" & length, Form1.RichTextBox1.SelectionStart & "+" & Form1.RichTextBox1.SelectionLength, what)
    End Sub

    ''' <summary>
    ''' In Sample, "alpha" starts at 0, 17 and 29 and "delta" at 23; the expected selections below
    ''' are these offsets.
    ''' </summary>
    Public Sub FindNextDownUpAndWrap()
        Form1.RichTextBox1.Text = Sample
        Form1.RichTextBox1.Select(0, 0)
        Form1.FindToolStripMenuItem.PerformClick()
        FormFind.txtFind.Text = "alpha"
        ' Raises Enter through the protected OnKeyDown, so the find box's own Enter handling runs
        ' without a real key press.
        Raise(FormFind.txtFind, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Selected(0, 5, "Enter in the find box: first match")
        FindNext("alpha")
        Selected(17, 5, "second match")
        FindNext("alpha")
        Selected(29, 5, "third match")
        ' Queued before the click. The timer in Tests answers the "Not found" wrap prompt with
        ' Yes, which lets the search restart from the top.
        Answer("Yes")
        FindNext("alpha")
        Check(Prompted("Not found", "no more occurances"), "no wrap prompt")
        Selected(0, 5, "wrapped to the first match")
        ' The caret now sits at the match at 0, so searching up finds nothing above it, and the
        ' queued Yes wraps the search to the last match at 29.
        FormFind.searchup.Checked = True
        Answer("Yes")
        FindNext("alpha")
        Selected(29, 5, "up from the top wraps to the last match")
        FindNext("alpha")
        Selected(17, 5, "up to the match before")
        FormFind.searchdown.Checked = True
        FindNext("delta")
        Selected(23, 5, "down from the caret")
        FormFind.searchup.Checked = True
        ' Searching up from the "delta" selection at 23, the nearest "l" before it is the one in
        ' "alpha" at 17+1 = 18. The next "l" up is at 0+1 = 1, because "gamma" and "beta" have
        ' none.
        FindNext("l")
        Selected(18, 1, "up for one character")
        FindNext("l")
        Selected(1, 1, "up again for one character")
    End Sub

    Public Sub FindWholeWordAndCase()
        ' "alphabet" fails the whole-word test at 0. That leaves "Alpha" at 9 for a case-blind
        ' search, and only "alpha" at 15 once case matters.
        Form1.RichTextBox1.Text = "alphabet Alpha alpha"
        Form1.RichTextBox1.Select(0, 0)
        Form1.FindToolStripMenuItem.PerformClick()
        FormFind.ckWholeWord.Checked = True
        FindNext("alpha")
        Selected(9, 5, "whole word, any case")
        FormFind.ckCaseSensitive.Checked = True
        FindNext("alpha")
        Selected(15, 5, "whole word, case sensitive")
    End Sub

    Public Sub FindMessages()
        Form1.RichTextBox1.Text = Sample
        Form1.FindToolStripMenuItem.PerformClick()
        ' Two answers for the two error prompts that follow. They are consumed in the order the
        ' prompts appear.
        Answer("OK", "OK")
        FindNext("")
        FindNext("omega")
        Check(Prompted("Error", "Please enter a string value"), "empty field")
        Check(Prompted("Not found", """omega"" could not be found"), "text not in the document")
        Form1.RichTextBox1.Text = "Alpha"
        FindNext("alpha")
        Selected(0, 5, "another case without Case Sensitive")
        FormFind.ckCaseSensitive.Checked = True
        Answer("OK")
        FindNext("alpha")
        Check(Prompted("Not found", """alpha"" could not be found"), "another case with Case Sensitive")
    End Sub

    ''' <summary>
    ''' Replacing "alpha" with "alpha alpha" checks that Replace All counts only the 3 original
    ''' matches, so text it has just inserted is not matched again.
    ''' </summary>
    Public Sub ReplaceAndReplaceAll()
        Form1.RichTextBox1.Text = Sample
        Form1.RichTextBox1.Select(0, 0)
        Form1.FindToolStripMenuItem.PerformClick()
        FormFind.txtReplace.Text = "OMEGA"
        Answer("OK")
        FormFind.btnReplace.PerformClick()
        ' No selection exists yet, since the caret was set to 0 with length 0.
        Check(Prompted("Information", "Please make a selection"), "Replace without a selection")
        FindNext("beta")
        FormFind.btnReplace.PerformClick()
        Same("alpha OMEGA", EditorText().Split(CChar(vbLf))(0), "Replace")
        FormFind.txtFind.Text = "alpha"
        FormFind.txtReplace.Text = "alpha alpha"
        Answer("OK")
        FormFind.BtnReplaceAll.PerformClick()
        ' Prompts holds every prompt answered in this test. The selection prompt is the first, so
        ' Count = 2 means the Replace All result prompt has come.
        Check(WaitFor(Function() Prompts.Count = 2), "Replace All does not end")
        Check(Prompted("Information", "3 occurances were successfully replaced!"), "count")
        ' The expected text also carries the earlier single replacement of "beta".
        Same(Sample.Replace("alpha", "alpha alpha").Replace("beta", "OMEGA"), EditorText(), "text")
        FormFind.txtFind.Text = "zeta"
        Answer("OK")
        FormFind.BtnReplaceAll.PerformClick()
        ' Third prompt of the test, so its index is 2.
        Check(WaitFor(Function() Prompts.Count = 3) AndAlso Prompts(2).Contains("could not be found anywhere"), "nothing to replace")
    End Sub

    Public Sub GotoLine()
        OpenFile(MakeFile("goto.txt", "one" & vbLf & "two" & vbLf & "three" & vbLf & "four"))
        Form1.FindToolStripMenuItem.PerformClick()
        Answer("OK")
        FormFind.GotoLine.PerformClick()
        ' The Goto box starts with its own text rather than a number, so clicking Goto at once
        ' must give the number error.
        Check(WaitFor(Function() Prompted("Error", "First type a number")), "the prompt text is taken for a number")
        FormFind.txtGotoLine.Text = "3"
        FormFind.GotoLine.PerformClick()
        Check(WaitFor(Function() Form1.RichTextBox1.SelectionStart = Form1.RichTextBox1.Text.IndexOf("three")), "caret not at the start of line 3")
        ' The line number in the status bar is expected with a leading space.
        Same(" 3", Form1.RTBLine.Text, "status line")
        FormFind.txtGotoLine.Text = "1000"
        ' The warning for a very high line number is declined with No.
        Answer("No")
        FormFind.GotoLine.PerformClick()
        Check(WaitFor(Function() Prompted("Error", "A value this high")), "no warning for 1000")
        Form1.RichTextBox1.Select(4, 0)
        FormFind.txtGotoLine.Text = "9"
        Answer("OK")
        FormFind.GotoLine.PerformClick()
        Check(WaitFor(Function() Prompted("Line not found")), "no message beyond the end")
        Check(WaitFor(Function() Form1.RichTextBox1.SelectionStart = Form1.RichTextBox1.TextLength), "not moved to the end")
        FormFind.txtGotoLine.Text = "x1"
        Answer("OK")
        FormFind.GotoLine.PerformClick()
        ' This is the second "First type a number" prompt of the test, after the one for the box's
        ' starting text.
        Check(WaitFor(Function() Prompts.Where(Function(p) p.Contains("First type a number")).Count() = 2), "a text that is no number")
        ScrollPastTheCaret()
        FormFind.txtGotoLine.Text = "150"
        FormFind.GotoLine.PerformClick()
        Check(WaitFor(Function() Form1.RichTextBox1.SelectionStart = Form1.RichTextBox1.Text.IndexOf("line 150")), "caret above the view")
    End Sub

    Public Sub RemoveEmptyAndDuplicateLines()
        OpenFile(MakeFile("remove.txt", "a" & vbLf & vbLf & "b" & vbLf & "a" & vbLf & vbLf & "A"))
        Form1.FindToolStripMenuItem.PerformClick()
        Answer("OK")
        FormFind.FindRemoveOptButton.PerformClick()
        Check(Prompted("Error", "at least one of the boxes"), "no box checked")
        FormFind.EmptyLineRemove.Checked = True
        ' Declining the confirmation must leave the text as it is.
        Answer("No")
        FormFind.FindRemoveOptButton.PerformClick()
        Same(7, Form1.RichTextBox1.Lines.Length, "No changes nothing")
        Answer("Yes")
        FormFind.FindRemoveOptButton.PerformClick()
        Same("a|b|a|A", String.Join("|", Form1.RichTextBox1.Lines), "empty lines")
        FormFind.EmptyLineRemove.Checked = False
        FormFind.DupLineRemove.Checked = True
        Answer("Yes")
        FormFind.FindRemoveOptButton.PerformClick()
        ' Removal keeps the first "a" and treats "A" as a different line, so duplicate removal is
        ' case sensitive.
        Same("a|b|A", String.Join("|", Form1.RichTextBox1.Lines), "duplicate lines")
        Form1.RichTextBox1.Text = "x" & vbLf & vbLf & "x" & vbLf & "y"
        FormFind.EmptyLineRemove.Checked = True
        Answer("Yes")
        FormFind.FindRemoveOptButton.PerformClick()
        ' Both boxes at once remove the blank line and the second "x".
        Same("x|y", String.Join("|", Form1.RichTextBox1.Lines), "both")
    End Sub

    Public Sub QuickSearch()
        Form1.RichTextBox1.Text = Sample
        Form1.RichTextBox1.Focus()
        ' Selects "beta" (6 to 9), which Ctrl+F should copy into the quick search box.
        Form1.RichTextBox1.Select(6, 4)
        Raise(Form1.RichTextBox1, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.F))
        Check(Form1.QuickSearchPanel.Visible, "Ctrl+F does not show the panel")
        Same("beta", Form1.QuickSearchTextArea.Text, "the selection is not taken")
        Form1.QuickSearchTextArea.Text = "alpha"
        Form1.QuickSearchButton.PerformClick()
        ' The search starts after the "beta" selection, so the first hit is at 17, not 0.
        Selected(17, 5, "next match")
        Form1.QuickSearchButton.PerformClick()
        Selected(29, 5, "last match")
        Answer("Yes")
        Form1.QuickSearchButton.PerformClick()
        Selected(0, 5, "wrapped")
        Form1.QuickSearchUpRB.Checked = True
        Answer("Yes")
        Form1.QuickSearchButton.PerformClick()
        ' Nothing lies above the match at 0, so the queued Yes wraps the search up to 29.
        Check(Prompted("Not found"), "nothing above the first match")
        Selected(29, 5, "wrapped up to the last match")
        Form1.QuickFindExitButton.PerformClick()
        Check(Not Form1.QuickSearchPanel.Visible, "the panel stays")
        ' Form1 is the same instance in every test, and Fresh does not reset this option, so the
        ' direction is put back to down here.
        Form1.QuickSearchDownRB.Checked = True
    End Sub

    ''' <summary>
    ''' Fails with the radio button's text and the text the editor actually holds, so the message
    ''' shows which sort broke.
    ''' </summary>
    Private Sub Sort(ByVal choice As RadioButton, ByVal text As String, ByVal expected As String)
        Form1.RichTextBox1.Text = text
        choice.Checked = True
        FormAutoSort.Button1.PerformClick()
        Check(WaitFor(Function() EditorText() = expected), choice.Text & " sort gave " & EditorText())
    End Sub

    Public Sub SortByLineSpaceTabAndOther()
        Form1.AlphabeticallyNumericallyToolStripMenuItem.PerformClick()
        Check(FormAutoSort.OtherRB.Checked AndAlso FormAutoSort.TextBox1.Enabled, "the form does not start on Other")
        FormAutoSort.TextBox1.Text = ","
        ' Each item comes back on its own line, with a trailing line feed after the last one.
        Sort(FormAutoSort.OtherRB, "pear,apple,fig", "apple" & vbLf & "fig" & vbLf & "pear" & vbLf)
        Sort(FormAutoSort.LineRB, "b" & vbLf & "c" & vbLf & "a", "a" & vbLf & "b" & vbLf & "c" & vbLf)
        Check(Not FormAutoSort.TextBox1.Enabled, "the separator box stays enabled")
        ' "1", "10", "9" is character order, not numeric order.
        Sort(FormAutoSort.SpaceRB, "9 10 1", "1" & vbLf & "10" & vbLf & "9" & vbLf)
        Sort(FormAutoSort.TabRB, "z" & vbTab & "y", "y" & vbLf & "z" & vbLf)
    End Sub

End Module
