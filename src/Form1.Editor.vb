' Handles the editor behaviour around RichTextBox1. The duplicate menu items forward their clicks
' to the primary items. Ctrl+F opens a quick-search panel that finds text forward or backward from
' a shared PlaceHolder position, and PlaceHolder follows the caret through SelectionChanged. The
' Tab key is replaced by a configurable run of spaces. Clicks, arrow-key releases and text edits
' recompute the line, column and length shown in the status labels. Each edit also marks the
' document as changed in the title and menus and refreshes the undo and redo captions.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of these "1"-suffixed handlers calls PerformClick on its matching primary item, so the
    ''' real logic is written once in the primary item's Click handler.
    ''' </summary>
    Private Sub HelpToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem2.Click
        ZoomHelpToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ConvertItemsToListToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConvertItemsToListToolStripMenuItem1.Click
        ConvertItemsToListToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ToUppercaseToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToUppercaseToolStripMenuItem1.Click
        ToUppercaseToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ToLowercaseToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToLowercaseToolStripMenuItem1.Click
        ToLowercaseToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ReverseTextToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReverseTextToolStripMenuItem1.Click
        ReverseTextToolStripMenuItem.PerformClick()
    End Sub

    Private Sub CurrentDateTimeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentDateTimeToolStripMenuItem1.Click
        CurrentDateTimeToolStripMenuItem.PerformClick()
    End Sub

    Private Sub StatisticsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatisticsToolStripMenuItem1.Click
        StatisticsToolStripMenuItem.PerformClick()
    End Sub

    Private Sub CursorLocationToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CursorLocationToolStripMenuItem1.Click
        CursorLocationToolStripMenuItem.PerformClick()
    End Sub

    Private Sub StartOfDocumentToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartOfDocumentToolStripMenuItem1.Click
        StartOfDocumentToolStripMenuItem.PerformClick()
    End Sub

    Private Sub EndOfDocumentToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndOfDocumentToolStripMenuItem1.Click
        EndOfDocumentToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ClearUndoMemoryToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearUndoMemoryToolStripMenuItem1.Click
        ClearUndoMemoryToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ClearClipboardToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearClipboardToolStripMenuItem1.Click
        ClearClipboardToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' RichTextBox1.KeyDown is also handled by RichTextBox1_KeyDown_Modifiers below, so both
    ''' handlers run for every key press.
    ''' </summary>
    Private Sub RichTextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RichTextBox1.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.F Then 'quicksearch stuff
            QuickSearchPanel.Visible = True 'make quicksearch region visible
            If RichTextBox1.SelectedText.Length > 0 Then 'if text is selected, put it into the quick find textbox
                QuickSearchTextArea.Text = RichTextBox1.SelectedText
            End If
            ' Any current selection is copied into the search box first, so pressing Enter right
            ' away searches for the selected word.
            QuickSearchTextArea.Focus() 'focus on the text area in quick search, and if there is selected text, it will be highlighted
        End If
        If e.Control AndAlso e.KeyCode = Keys.V Then 'these mods are disabled right now
        End If
    End Sub
    Private Sub QuickSearchTextArea_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles QuickSearchTextArea.KeyDown
        ' KeyData includes the modifier keys, so only a bare Enter starts a search and Shift+Enter
        ' or Ctrl+Enter do nothing here.
        If e.KeyData = Keys.Enter Then
            QuickSearchButton.PerformClick()
        Else
        End If
    End Sub
    Private Sub QuickFindExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuickFindExitButton.Click
        'Closes Quick Search
        QuickSearchPanel.Visible = False 'Makes the Quick Search region visible or not
        RichTextBox1.Focus() 'Focuses on the rich textbox 1
    End Sub
    ''' <summary>
    ''' The two radio buttons are checked one after the other rather than as If/Else, and each
    ''' branch reads and moves the PlaceHolder field. SelectionChanged also writes PlaceHolder while
    ''' the editor has focus.
    ''' </summary>
    Private Sub QuickSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuickSearchButton.Click
        Dim a As Integer

        If QuickSearchDownRB.Checked Then 'checks the state of the check box to see if it down is checked
            ' b is never assigned, so it holds RichTextBoxFinds.None, giving a case-insensitive
            ' substring search.
            Dim b As RichTextBoxFinds
            ' The text may have shrunk since PlaceHolder was last set, and Find needs a start
            ' index no greater than TextLength, so the value is clamped first.
            If PlaceHolder > RichTextBox1.TextLength Then
                PlaceHolder = RichTextBox1.TextLength
            End If
            a = RichTextBox1.Find(QuickSearchTextArea.Text, PlaceHolder, b) 'PlaceHolder is the location the RichTextbox starts the search from - in this case the cursor location
            ' While the search box has focus, this Select does not change PlaceHolder, because
            ' SelectionChanged only copies SelectionStart while RichTextBox1 itself is focused.
            If a >= 0 Then RichTextBox1.Select(a, QuickSearchTextArea.Text.Length)
            ' After a match, the match is selected, so the next search starts one character
            ' past its start. Starting there instead would find the same match again.
            PlaceHolder = RichTextBox1.SelectionStart + 1 'the second search iteration (which is second key press) starts from the cursor, which selects entire found string
            If (a < 0) Then
                ' Answering Yes resets the start to 0 and searches again by clicking the button.
                ' If the text is absent altogether, the question is shown again after each Yes.
                If MessageBox.Show("There are no more occurances of the text " & QuickSearchTextArea.Text & vbNewLine & "or the text does not exist in the document. Would you like to start from the beginning of the document?", "Not found", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    PlaceHolder = 0
                    QuickSearchButton.PerformClick()
                End If
            End If
        End If
        If QuickSearchUpRB.Checked Then
            Dim c As RichTextBoxFinds
            ' c starts as None, so after the Or it holds only the Reverse flag.
            c = c Or RichTextBoxFinds.Reverse
            ' Reverse searches backward within the range from 0 to PlaceHolder. After a match,
            ' that end bound is the match start, so the next press finds the occurrence before
            ' it. Wrapping upward restarts the range at the end of the text.
            a = RichTextBox1.Find(QuickSearchTextArea.Text, 0, PlaceHolder, c)
            If a >= 0 Then RichTextBox1.Select(a, QuickSearchTextArea.Text.Length)
            ' For example, in "abcabc" searching "abc" from PlaceHolder 6 finds index 3, and
            ' PlaceHolder becomes 3. The next press searches the range from 0 to 3 and finds index
            ' 0.
            PlaceHolder = RichTextBox1.SelectionStart
            If a < 0 Then
                If MessageBox.Show("There are no more occurances of the text " & QuickSearchTextArea.Text & vbNewLine & "or the text does not exist in the document. Would you like to start from the beginning of the document?", "Not found", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    ' Wrapping upward restarts from the end of the text, so the whole document is
                    ' searched backward again.
                    PlaceHolder = RichTextBox1.TextLength
                    QuickSearchButton.PerformClick()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Escape ends the whole application from here, without any other step in this handler.
    ''' </summary>
    Private Sub RichTextBox1_KeyDown_Modifiers(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RichTextBox1.KeyDown
        If e.KeyCode = Keys.Escape Then
            Application.Exit()
        End If
        ' KeyData must equal Keys.Tab exactly, so Shift+Tab and Ctrl+Tab pass through untouched.
        If e.KeyData = Keys.Tab Then    'Tabs, inserted as 2-9 spaces
            ' The Text of the tab-width box is converted to a number for each comparison. A value
            ' outside 2 to 9 matches no branch, so the key is not suppressed and the control's
            ' normal Tab handling applies.
            If FormTabs.TabSpaceSelectNum.Text = 2 Then
                ' Suppressing the key press keeps the control from also inserting its own tab
                ' character after the spaces. Assigning SelectedText replaces any selected text
                ' with the spaces.
                e.SuppressKeyPress = True
                RichTextBox1.SelectedText = "  "
            ElseIf FormTabs.TabSpaceSelectNum.Text = 3 Then
                e.SuppressKeyPress = True
                RichTextBox1.SelectedText = "   "
            ElseIf FormTabs.TabSpaceSelectNum.Text = 4 Then
                e.SuppressKeyPress = True
                RichTextBox1.SelectedText = "    "
            ElseIf FormTabs.TabSpaceSelectNum.Text = 5 Then
                e.SuppressKeyPress = True
                RichTextBox1.SelectedText = "     "
            ElseIf FormTabs.TabSpaceSelectNum.Text = 6 Then
                e.SuppressKeyPress = True
                RichTextBox1.SelectedText = "      "
            ElseIf FormTabs.TabSpaceSelectNum.Text = 7 Then
                e.SuppressKeyPress = True
                RichTextBox1.SelectedText = "       "
            ElseIf FormTabs.TabSpaceSelectNum.Text = 8 Then
                e.SuppressKeyPress = True
                RichTextBox1.SelectedText = "        "
            ElseIf FormTabs.TabSpaceSelectNum.Text = 9 Then
                e.SuppressKeyPress = True
                RichTextBox1.SelectedText = "         "
            End If
        End If
    End Sub
    Private Sub RichTextBox1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.SelectionChanged
        ' The label shows the selection length, or the whole text length when nothing is selected.
        LengthStatusLabel.Text = RichTextBox1.SelectedText.Length
        If RichTextBox1.SelectedText.Length = 0 Then
            LengthStatusLabel.Text = RichTextBox1.TextLength
        End If
        ' The focus check keeps selections made by quick search, while the search box has focus,
        ' from moving the search position.
        If RichTextBox1.Focused = True Then
            PlaceHolder = RichTextBox1.SelectionStart 'for the quickfind starting location
        End If
    End Sub
    Private Sub RichTextBox1_ClickCursor(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.MouseClick
        With RichTextBox1
            Dim pTopLeft As New Point(0, 0)
            ' cStartIndex is the first character visible at the top-left of the control, and
            ' cStartLine is the zero-based line of that character.
            Dim cStartIndex As Integer = .GetCharIndexFromPosition(pTopLeft)
            Dim cStartLine As Integer = .GetLineFromCharIndex(cStartIndex)
            ' pi counts characters from the top visible character to the end of the selection. st
            ' holds that span, so its line-feed count plus one gives how many lines down the caret
            ' is.
            Dim pi As Integer = .SelectionStart + .SelectedText.Length - cStartIndex
            Dim st As String = .Text.Substring(cStartIndex, pi)
            Dim cSelected As Integer = st.Split(ControlChars.Lf).Length
            ' For example, with "ab", a line feed, then "cde", the top character at 0 and the
            ' caret at 5, st is five characters. The split gives 2 pieces, so the line is 0+2=2.
            ' The last line feed is at 2, so the column is 5-2=3, meaning one-based column 3.
            RTBLine.Text = " " & cStartLine + cSelected
            ' If st has no line feed, LastIndexOf returns -1, so the column becomes pi+1.
            RTBColumn.Text = " " & pi - st.LastIndexOf(vbLf)
        End With
    End Sub
    Private Sub RichTextBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RichTextBox1.KeyUp
        With RichTextBox1
            Dim pTopLeft As New Point(0, 0)
            Dim cStartIndex As Integer = .GetCharIndexFromPosition(pTopLeft)
            ' When the caret is above the visible top, for example after scrolling, counting would
            ' start past the caret and pi would go negative. Starting from the caret line's first
            ' character keeps pi at zero or more.
            If cStartIndex > .SelectionStart Then cStartIndex = .GetFirstCharIndexOfCurrentLine()
            Dim cStartLine As Integer = .GetLineFromCharIndex(cStartIndex)
            Dim pi As Integer = .SelectionStart + .SelectedText.Length - cStartIndex
            Dim st As String = .Text.Substring(cStartIndex, pi)
            Dim cSelected As Integer = st.Split(ControlChars.Lf).Length
            ' Only the four arrow keys update the labels here. Typed characters are covered by
            ' TextChanged, and Up/Down set the same two values in a different order.
            If e.KeyCode = Keys.Left Then
                RTBLine.Text = " " & cStartLine + cSelected
                RTBColumn.Text = " " & pi - st.LastIndexOf(vbLf)
            End If
            If e.KeyCode = Keys.Right Then
                RTBLine.Text = " " & cStartLine + cSelected
                RTBColumn.Text = " " & pi - st.LastIndexOf(vbLf)
            End If
            If e.KeyCode = Keys.Up Then
                RTBColumn.Text = " " & pi - st.LastIndexOf(vbLf)
                RTBLine.Text = " " & cStartLine + cSelected
            End If
            If e.KeyCode = Keys.Down Then
                RTBColumn.Text = " " & pi - st.LastIndexOf(vbLf)
                RTBLine.Text = " " & cStartLine + cSelected
            End If
        End With
    End Sub

    Private Sub RichTextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged
        'if you are updating with a keystrokes, it sets the text line, column and charcount here, since you are actually inserting text
        With RichTextBox1
            Dim pTopLeft As New Point(0, 0)
            Dim cStartIndex As Integer = .GetCharIndexFromPosition(pTopLeft)
            ' This uses the same line and column calculation as the KeyUp handler, and here it
            ' runs after every edit, including pastes and undos.
            If cStartIndex > .SelectionStart Then cStartIndex = .GetFirstCharIndexOfCurrentLine()
            Dim cStartLine As Integer = .GetLineFromCharIndex(cStartIndex)
            Dim pi As Integer = .SelectionStart + .SelectedText.Length - cStartIndex
            Dim st As String = .Text.Substring(cStartIndex, pi)
            Dim cSelected As Integer = st.Split(ControlChars.Lf).Length
            RTBLine.Text = " " & cStartLine + cSelected
            RTBColumn.Text = " " & pi - st.LastIndexOf(vbLf)
            LengthStatusLabel.Text = " " & RichTextBox1.TextLength
        End With

        If RichTextBox1.Modified Then
            SaveToolStripMenuItem.Enabled = True
            ' The Contains check keeps repeated edits from stacking more asterisks onto the title.
            If Not Text.Contains("*") Then
                Text = "*" & Text
            End If
            ReloadOriginalToolStripMenuItem.Enabled = True
        End If
        ' This keeps the line count on the find form current, since it changes with each edit.
        FormFind.NumLinesMax.Text = RichTextBox1.Lines.Length.ToString 'updates the number of lines on the find form

        'controls what shows up as text on the edit menu - in this case redo and undo
        RedoToolStripMenuItem.Text = "Redo " & RichTextBox1.RedoActionName
        ' The main menu items and their "1"-suffixed copies are updated together so both show the
        ' same action names.
        RedoToolStripMenuItem1.Text = "Redo " & RichTextBox1.RedoActionName
        UndoToolStripMenuItem.Text = "Undo " & RichTextBox1.UndoActionName
        UndoToolStripMenuItem1.Text = "Undo " & RichTextBox1.UndoActionName

    End Sub

    Private Sub AutoSelectionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoSelectionToolStripMenuItem.Click
        ' The menu check mark and AutoWordSelection are flipped together, so the check always
        ' shows whether whole-word auto selection is on.
        If AutoSelectionToolStripMenuItem.Checked = True Then
            AutoSelectionToolStripMenuItem.Checked = False
            RichTextBox1.AutoWordSelection = False
        Else
            AutoSelectionToolStripMenuItem.Checked = True
            RichTextBox1.AutoWordSelection = True
        End If
    End Sub

    Public Delegate Sub _SubName(ByVal arg As Object)

End Class
