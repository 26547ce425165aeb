' A find-and-replace dialog for the main form's RichTextBox1, which can also jump to a line and
' strip blank or repeated lines. The field PlaceHolder is the shared search cursor. The load
' handler seeds it from the caret, each Find Next moves it just past or just before the match it
' selects, and Replace All resets it to 0 and walks it forward. Replace All and Go To Line each
' start a new thread whose method at once re-enters itself on the form's thread through Invoke, so
' every control read and edit runs on the UI thread.
Imports System.Threading

Public Class FormFind
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Character offset in RichTextBox1 where the next Find Next or Replace All pass begins: the
    ''' start of the range when searching down, the end of the range when searching up.
    ''' </summary>
    Private PlaceHolder As Integer

#Region "Events"

    ''' <summary>
    ''' Filters keystrokes in the line box: digits, Enter (13) and Backspace (8) pass, and any other
    ''' key is swallowed by setting Handled. Typing "4" passes, while "a" is dropped.
    ''' </summary>
    Private Sub txtGotoLine_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGotoLine.KeyPress

        ' A keystroke means the user is typing a real value, so the grey prompt colour is dropped.
        txtGotoLine.ForeColor = Color.Black

        Dim KeyChar As Integer = Asc(e.KeyChar)
        If KeyChar <> 13 AndAlso KeyChar <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        Else

        End If

    End Sub
    Private Sub FormFind_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Keeping the dialog on top lets it stay visible over the editor while the user works in
        ' the editor.
        Me.TopMost = True
        txtFind.Focus()
        Me.txtGotoLine.ForeColor = Color.Gray
        Me.txtGotoLine.Text = "Enter a line number..."
        ' Searching starts from the editor's caret, not from the top of the document.
        PlaceHolder = Form1.RichTextBox1.SelectionStart

        ' If text is selected in the editor, it becomes the search term, and Replace All is
        ' enabled only when a search term exists.
        If Form1.RichTextBox1.SelectionLength = 0 Then
            txtFind.Text = ""
            BtnReplaceAll.Enabled = False
        Else
            txtFind.Text = Form1.RichTextBox1.SelectedText
            BtnReplaceAll.Enabled = True
        End If
        ' Shows how many lines the editor holds, which is the upper bound for Go To Line.
        NumLinesMax.Text = Form1.RichTextBox1.Lines.Length.ToString
    End Sub

    Private Sub FormFind_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        ' The dialog turns partly see-through while another window is active, and the Activated
        ' handler makes it fully opaque again.
        Me.Opacity = 0.75
    End Sub

    Private Sub FormFind_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Opacity = 100
    End Sub

#End Region

#Region "Find Text"

    ''' <summary>
    ''' Selects the next match in the chosen direction, starting at PlaceHolder, and offers to wrap
    ''' around when none is left.
    ''' </summary>
    Private Sub btnFindNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindNext.Click

        If txtFind.Text = "" Then
            MessageBox.Show("Please enter a string value to search first.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Return
        End If

        ' This check does not apply the whole-word option, so it only tells whether the bare text
        ' occurs anywhere, with or without case.
        If Form1.RichTextBox1.Text.IndexOf(txtFind.Text, If(ckCaseSensitive.Checked, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase)) < 0 Then
            MessageBox.Show("The string: """ + txtFind.Text + """ could not be found.", "Not found", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Return
        End If

        Dim index As Integer
        If searchdown.Checked Then
            Dim SearchOption As RichTextBoxFinds = RichTextBoxFinds.None
            If ckCaseSensitive.Checked Then SearchOption = SearchOption Or RichTextBoxFinds.MatchCase
            If ckWholeWord.Checked Then SearchOption = SearchOption Or RichTextBoxFinds.WholeWord
            ' This overload searches from PlaceHolder to the end of the text, with the case and
            ' whole-word flags built just above.
            index = Form1.RichTextBox1.Find(txtFind.Text, PlaceHolder, SearchOption)
            If index >= 0 Then Form1.RichTextBox1.Select(index, txtFind.Text.Length)

            ' The next downward search starts one character past the start of the current
            ' selection, so the match just found is not found again. A match at 10 makes the next
            ' search start at 11. It never starts past the end of the text, where Find throws.
            PlaceHolder = Math.Min(Form1.RichTextBox1.SelectionStart + 1, Form1.RichTextBox1.TextLength)
            If index < 0 Then
                Dim answer = MessageBox.Show("There are no more occurances of the text " + txtFind.Text + vbCrLf + "or the text does not exist in the document. Would you like to start from the beginning of the document?", "Not found", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                             MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes
                ' Wrapping resets the cursor to the top and runs this handler again through
                ' PerformClick, so the retry goes through the same checks.
                If answer Then
                    PlaceHolder = 0
                    btnFindNext.PerformClick()
                End If
            End If
        End If

        If searchup.Checked Then
            Dim SearchOption As RichTextBoxFinds = RichTextBoxFinds.None
            If ckCaseSensitive.Checked Then SearchOption = SearchOption Or RichTextBoxFinds.MatchCase
            If ckWholeWord.Checked Then SearchOption = SearchOption Or RichTextBoxFinds.WholeWord

            ' Reverse makes Find return the last match inside the range, not the first.
            SearchOption = SearchOption Or RichTextBoxFinds.Reverse

            ' With Reverse, this finds the last match lying between 0 and PlaceHolder, which moves
            ' the search upward. The range ends at the start of the current match, so the next
            ' search finds the one before it.
            index = Form1.RichTextBox1.Find(txtFind.Text, 0, PlaceHolder, SearchOption)
            If index >= 0 Then Form1.RichTextBox1.Select(index, txtFind.Text.Length)
            ' The new match's start becomes the end of the next range. After a failed search, the
            ' selection is unchanged, so the cursor stays where it was.
            PlaceHolder = Form1.RichTextBox1.SelectionStart
            If index < 0 Then
                Dim answer = MessageBox.Show("There are no more occurances of the text " + txtFind.Text + vbCrLf + "or the text does not exist in the document. Would you like to start from the beginning of the document?", "Not found", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes
                If answer Then
                    ' Wrapping upward puts the range end at the end of the text, so the retry
                    ' finds the last match in the document.
                    PlaceHolder = Form1.RichTextBox1.TextLength
                    btnFindNext.PerformClick()
                End If
            End If

        End If
        ' Focus goes back to the editor so the selected match is highlighted there.
        Form1.RichTextBox1.Focus()
    End Sub

#End Region

#Region "Replace"

    ''' <summary>
    ''' Replaces whatever is selected in the editor with the replacement text, whether or not the
    ''' selection matches the search term.
    ''' </summary>
    Private Sub btnReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReplace.Click

        If Form1.RichTextBox1.SelectionLength = 0 Then
            MessageBox.Show("Please make a selection over the text you wish to replace within the editor itself, then try again.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        ElseIf Form1.RichTextBox1.SelectionLength > 0 Then
            Form1.RichTextBox1.SelectedText = txtReplace.Text
        End If

    End Sub

    ''' <summary>
    ''' Lets ReplaceAll pass itself to Invoke with its single Object argument.
    ''' </summary>
    Public Delegate Sub _SubName(ByVal arg As Object)

    ''' <summary>
    ''' When run from the worker thread, this re-invokes itself on the form's thread and returns.
    ''' All the searching and editing happens in the Else branch on the UI thread.
    ''' </summary>
    Private Sub ReplaceAll(ByVal arg As Object)
        If Me.InvokeRequired Then
            Me.Invoke(New _SubName(AddressOf ReplaceAll), New Object() {arg})
        Else
            Dim singlecount As Integer
            Dim SearchOption As RichTextBoxFinds = RichTextBoxFinds.None
            If ckCaseSensitive.Checked Then SearchOption = SearchOption Or RichTextBoxFinds.MatchCase
            If ckWholeWord.Checked Then SearchOption = SearchOption Or RichTextBoxFinds.WholeWord
            ' Each Replace All pass starts at the top of the document, whatever the last Find Next
            ' did.
            PlaceHolder = 0
            Dim index As Integer
            Do
                index = Form1.RichTextBox1.Find(txtFind.Text, PlaceHolder, SearchOption)
                If index < 0 Then Exit Do
                Form1.RichTextBox1.Select(index, txtFind.Text.Length)
                Form1.RichTextBox1.SelectedText = txtReplace.Text
                ' The next search starts from the selection start left after the replacement, so
                ' text before it is not searched again.
                PlaceHolder = Form1.RichTextBox1.SelectionStart
                ' Counts the replacements for the summary message. Zero means nothing matched,
                ' even once.
                singlecount += 1
            Loop
            If singlecount = 0 Then
                MessageBox.Show("The text you are trying to replace could not be found anywhere in the content of the document", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Else
                MessageBox.Show(CStr(singlecount) + " occurances were successfully replaced!", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        End If
    End Sub

    Private Sub BtnReplaceAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReplaceAll.Click
        ' The thread runs ReplaceAll with a Nothing argument, which marshals straight back to the
        ' UI thread.
        Dim ReplaceAllThread = New Threading.Thread(AddressOf ReplaceAll)
        ReplaceAllThread.Start()
    End Sub

    Private Sub FindbtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindbtnCancel.Click
        Me.Close()
    End Sub

    Private Sub txtFind_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind.KeyDown

        ' Enter in the search box acts like pressing Find Next.
        If e.KeyCode = Keys.Enter Then
            btnFindNext.PerformClick()
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps Replace All usable only while there is a search term.
    ''' </summary>
    Private Sub txtFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind.TextChanged

        If txtFind.Text = "" Then
            BtnReplaceAll.Enabled = False
        Else
            BtnReplaceAll.Enabled = True
        End If
    End Sub

    Private Sub txtFind_Enter(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyData = Keys.Enter Then
            btnFindNext.PerformClick()
        End If
    End Sub


#End Region

#Region "Goto Line"
    ''' <summary>
    ''' Turns a zero-based line index and a column into a character offset by adding each earlier
    ''' line's length plus one for its line break. For lines "ab" and "cde", line index 2 gives 3 +
    ''' 4 = 7, and the caret is placed at 7 plus the column.
    ''' </summary>
    Private Sub GoToLineAndColumn(ByVal RTB As RichTextBox, ByVal Line As Integer, ByVal Column As Integer)
        Dim Chr As Integer = 0
        For inc As Integer = 0 To Line - 1
            Chr += Form1.RichTextBox1.Lines(inc).Length + 1
        Next
        ' Echoes the typed line number into the main form's RTBLine display.
        Form1.RTBLine.Text = " " + txtGotoLine.Text
        Form1.RichTextBox1.Focus()
        Form1.RichTextBox1.Select(Chr + Column, 0)
    End Sub

    Public Delegate Sub _SubName2(ByVal arg As Object)


    ''' <summary>
    ''' Runs on the UI thread through Invoke. It checks the typed number, warns for large values,
    ''' then moves the caret to that line, or to the end of the text if the line is past the last
    ''' one.
    ''' </summary>
    Private Sub GotoLineSub(ByVal arg As Object)
        If Me.InvokeRequired Then
            Me.Invoke(New _SubName2(AddressOf GotoLineSub), New Object() {arg})
        Else

            ' Text equal to the prompt means nothing was typed. Pasted text can hold anything, so
            ' text that is no whole number gets the same message.
            If txtGotoLine.Text = "Enter a line number..." OrElse Not Integer.TryParse(txtGotoLine.Text, Nothing) Then
                MessageBox.Show("First type a number value into the textbox, then try again.", "Error", MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
                Return
            End If

            ' Only a whole number gets here, so CInt does not throw.
            If CInt(txtGotoLine.Text) >= 1000 Then
                ' Set to True when the user answers No, which cancels the jump.
                Dim answer2 As Boolean
                answer2 = MessageBox.Show("A value this high may cause the application to render unresponsive, do you want to continue? Make sure you have at least saved your work before continuing if you wish to proceed.", "Error", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No
                If answer2 Then Return
            End If

            Dim totalLineCount As Integer
            totalLineCount = Form1.RichTextBox1.Lines.Length

            ' For a line past the end, line index 0 with the full text length as the column puts
            ' the caret at the very end of the document.
            If CInt(txtGotoLine.Text) > totalLineCount Then
                MessageBox.Show("The line you specified is beyond the amount of lines you have within the editor currently." _
                                + "You will be directed to the end of the document", "Line not found", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                GoToLineAndColumn(Form1.RichTextBox1, 0, Form1.RichTextBox1.TextLength)
            Else
                ' The user types 1-based line numbers, so typing 1 gives line index 0, which is
                ' offset 0.
                GoToLineAndColumn(Form1.RichTextBox1, CInt(txtGotoLine.Text) - 1, 0)
            End If

        End If
    End Sub
    Private Sub GotoLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GotoLine.Click
        ' The thread only calls GotoLineSub, which immediately marshals itself back to the form's
        ' thread.
        Dim objThread = New Thread(AddressOf GotoLineSub)
        objThread.Start()
    End Sub

    ''' <summary>
    ''' Clears the grey prompt when the box gains focus, so the user starts typing into an empty
    ''' box. The LostFocus handler restores the prompt if the box is left empty.
    ''' </summary>
    Private Sub txtGotoLine_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGotoLine.GotFocus
        If txtGotoLine.Text = "Enter a line number..." Then
            Me.txtGotoLine.Text = ""
            Me.txtGotoLine.ForeColor = Color.Gray
        ElseIf txtGotoLine.Text <> "Enter a line number..." Then
            Me.txtGotoLine.ForeColor = Color.Black
        End If
    End Sub

    Private Sub txtGotoLine_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGotoLine.LostFocus
        If txtGotoLine.Text = "" Then
            Me.txtGotoLine.Text = "Enter a line number..."
            Me.txtGotoLine.ForeColor = Color.Gray
        End If
    End Sub

#End Region

#Region "Other"

    ''' <summary>
    ''' Applies the checked clean-up options to the whole editor text after a Yes/No confirmation.
    ''' When both options are checked, blank lines are removed first and duplicates second.
    ''' </summary>
    Private Sub RemoveDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindRemoveOptButton.Click

        Dim DupText As String = "Are you sure you want to remove duplicate lines in the editor? (Note: This operation cannot be undone, and is Case Sensitive)"
        Dim EmptyText As String = "Are you sure you want to blank lines in the editor? (Note: This operation cannot be undone)"
        Dim EmplyAndDup As String = "Are you sure you want to blank lines and duplicate lines all together? (Note: This operation cannot be undone)"

        If EmptyLineRemove.Checked = True AndAlso DupLineRemove.Checked = True Then
            Dim answer As Windows.Forms.DialogResult = MessageBox.Show(EmplyAndDup, _
                               "Confirm Message", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                               MessageBoxDefaultButton.Button1)
            If answer = Windows.Forms.DialogResult.Yes Then
                ' Splitting on line feeds with RemoveEmptyEntries drops every zero-length line.
                ' Assigning Lines rebuilds the editor text from the pieces that remain.
                Form1.RichTextBox1.Lines = Form1.RichTextBox1.Text.Split(New Char() {ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                ' Distinct keeps one copy of each line, using ordinal, case-sensitive string
                ' equality. "A" and "a" both stay.
                Form1.RichTextBox1.Lines = Form1.RichTextBox1.Lines.Distinct.ToArray
            ElseIf answer = Windows.Forms.DialogResult.No Then
                Return
            End If

        ElseIf DupLineRemove.Checked = True Then
            Dim answer As Windows.Forms.DialogResult = MessageBox.Show(DupText, _
                               "Confirm Message", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                               MessageBoxDefaultButton.Button1)
            If answer = Windows.Forms.DialogResult.Yes Then
                ' Removes only repeated lines, so blank lines stay except for duplicate blanks,
                ' which collapse to one.
                Form1.RichTextBox1.Lines = Form1.RichTextBox1.Lines.Distinct.ToArray
            ElseIf answer = Windows.Forms.DialogResult.No Then
                Return
            End If
        ElseIf EmptyLineRemove.Checked = True Then
            Dim answer As Windows.Forms.DialogResult = MessageBox.Show(EmptyText, _
                               "Confirm Message", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                               MessageBoxDefaultButton.Button1)
            If answer = Windows.Forms.DialogResult.Yes Then
                Form1.RichTextBox1.Lines = Form1.RichTextBox1.Text.Split(New Char() {ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            ElseIf answer = Windows.Forms.DialogResult.No Then
                Return
            End If
        Else
            ' No option checked means nothing is changed, and the user is told to pick one.
            MessageBox.Show("First make sure at least one of the boxes is checked, and try again.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
    End Sub

    Private Sub CountOccurences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CountOccurences.Click
        ' Only shows an information message, and nothing is counted.
        MessageBox.Show("This feature will be available soon" + vbCrLf + vbCrLf + "-Kai", "Feature Not Available", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub

#End Region

End Class
