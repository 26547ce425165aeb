' Menu and context-menu click handlers for the main editor window, acting mostly on RichTextBox1
' and on the filepath control that holds the current file's path. Save, Save As and View Config
' keep the same state in step: filepath.Text names the file on disk, while an asterisk in the
' title and an enabled Save item mark unsaved edits. Clearing those marks means the text matches
' the file. Save falls through to Save As when there is no usable path, and the config handlers
' write Config.ini in the working folder through Functions before reading it. Each context-menu
' item forwards to its main-menu twin with PerformClick, and classic VB file number 1 is used for
' both writing and reading and is closed right after each use.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The text "filepath" in the filepath control means no file has been opened or saved yet, so
    ''' the user must pick a location; a path that no longer exists on disk is sent to Save As the
    ''' same way in the inner Else.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If filepath.Text = "filepath" Then
            SaveAsToolStripMenuItem.PerformClick()
        Else
            If File.Exists(Me.filepath.Text) Then
                ' Save As marks the document clean itself, and only when it wrote the file.
                If Functions.WriteTextFile() Then
                    ' Disabling Save, stripping the asterisk from the title and disabling Reload
                    ' Original together mark the editor text as matching the file on disk.
                    SaveToolStripMenuItem.Enabled = False
                    Me.Text = Me.Text.Replace("*", "")
                    ReloadOriginalToolStripMenuItem.Enabled = False
                End If
            Else
                SaveAsToolStripMenuItem.PerformClick()
            End If
        End If
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        With SaveFileDialog1
            ' The initial folder is the root of the drive holding the system folder: the path is
            ' split on backslashes and the first piece gets a backslash back, so a system folder
            ' path of C:\Windows\system32 gives C:\.
            SaveFileDialog1.InitialDirectory = Split(System.Environment.GetFolderPath _
(System.Environment.SpecialFolder.System), "\")(0) + "\"
            ' Clearing FileName first is what lets an empty name after ShowDialog mean the dialog
            ' was cancelled, since the ShowDialog result itself is not checked.
            SaveFileDialog1.FileName = ""
            SaveFileDialog1.Filter = "Text file (*.txt)|*.txt|All files (*.*)|*.*"
            SaveFileDialog1.ShowDialog()
            If SaveFileDialog1.FileName <> "" Then
                ' PrintLine writes the editor text followed by a line break, so the file ends with
                ' one more newline than the editor holds. File number 1 must be free here;
                ' FileClose releases it straight after.
                FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
                PrintLine(1, RichTextBox1.Text)
                FileClose(1)
                Dim filename2 As String = Me.SaveFileDialog1.FileName
                Dim filename As String = filename2.Substring(filename2.LastIndexOf("\"c) + 1)
                Me.Text = Functions.AppInfo + " - " + filename
                ' From here on, Save writes to this path instead of reopening the dialog.
                filepath.Text = SaveFileDialog1.FileName
                SaveToolStripMenuItem.Enabled = False
                Me.Text = Me.Text.Replace("*", "")
                ReloadOriginalToolStripMenuItem.Enabled = False
            End If
        End With
    End Sub

    Private Sub SimpleEncryptToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleEncryptToolStripMenuItem.Click
        ' File.Encrypt uses the Windows file-system encryption bound to the current user account.
        ' It acts on the file on disk, not on the editor text, so unsaved edits are not included,
        ' and nothing happens when no file exists at the path.
        If File.Exists(Me.filepath.Text) Then
            File.Encrypt(Me.filepath.Text)
        End If
    End Sub

    Private Sub SimpleDecryptToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleDecryptToolStripMenuItem.Click
        ' Undoes Simple Encrypt for the file on disk; skipped as well when the path does not
        ' exist.
        If File.Exists(Me.filepath.Text) Then
            File.Decrypt(Me.filepath.Text)
        End If
    End Sub

    Private Sub PasswordEncryptDecryptToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasswordEncryptDecryptToolStripMenuItem.Click
        FormEncryption.Show()
    End Sub

    Private Sub ViewKeyDirectoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewKeyDirectoryToolStripMenuItem.Click
        ' The relative folder name resolves against the current working directory, the same base
        ' used in the Explorer path below; creating it first gives Explorer a folder to open.
        If Not Directory.Exists("Key Backups") Then
            Directory.CreateDirectory("Key Backups")
        End If
        ' The key backups are written under the working folder, so that is the folder shown.
        System.Diagnostics.Process.Start("Explorer.exe", Directory.GetCurrentDirectory() + "\Key Backups")
    End Sub

    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click
        MessageBox.Show("In order for the encryption method and algorithms to work, you have to have a file loaded into the editor first. The encryption function is designed to encrypt the current file you are working on as a more convenient way of securing the data you just finished working on within the editor.", "Encryption Help", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        RichTextBox1.Undo()
    End Sub

    Private Sub ClearUndoMemoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearUndoMemoryToolStripMenuItem.Click
        RichTextBox1.ClearUndo()
        ' With the undo history gone, the captions in both the main menu and the context menu go
        ' back to their plain wording.
        UndoToolStripMenuItem.Text = "Undo"
        UndoToolStripMenuItem1.Text = "Undo"
        RedoToolStripMenuItem.Text = "Redo"
        RedoToolStripMenuItem1.Text = "Redo"
    End Sub

    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        RichTextBox1.Redo()
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        RichTextBox1.Cut()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        RichTextBox1.Copy()
    End Sub

    Private Sub ClearClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearClipboardToolStripMenuItem.Click
        ' Clears the whole system clipboard, not only text that was copied from this editor.
        Clipboard.Clear()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If RichTextBox1.Focused Then
            ' Pasting with the Text format inserts plain text only, so any rich formatting from
            ' the clipboard source is dropped.
            RichTextBox1.Paste(DataFormats.GetFormat(DataFormats.Text))
        ElseIf QuickSearchTextArea.Focused Then
            QuickSearchTextArea.Paste()
        Else
            ' When neither box has focus, as when the paste comes from the menu, the text is
            ' pasted into the editor and the caret's line, column and length are worked out here
            ' for the status bar.
            RichTextBox1.Paste(DataFormats.GetFormat(DataFormats.Text))
            Dim pt As New Point(0, 0)
            ' Starts from the first character shown at the top-left corner; if that lies after the
            ' caret, the caret is above the visible area, so the start of the caret's own line is
            ' used instead.
            Dim index As Integer = RichTextBox1.GetCharIndexFromPosition(pt)
            If index > RichTextBox1.SelectionStart Then index = RichTextBox1.GetFirstCharIndexOfCurrentLine()
            ' line is zero-based; the LF-separated pieces counted below, from index up to the
            ' caret, add the remaining lines and give a one-based line number.
            Dim line As Integer = RichTextBox1.GetLineFromCharIndex(index)
            Dim selectionLength As Integer
            ' Distance from index to the end of the selection. RichTextBox text uses LF line
            ' breaks, which is why only vbLf is looked for.
            selectionLength = (RichTextBox1.SelectionStart + RichTextBox1.SelectedText.Length) - index
            Dim selectedText As String = RichTextBox1.Text.Substring(index, selectionLength)
            Dim RTBLnum As Integer = selectedText.Split(vbLf).Length
            RTBLine.Text = " " & (line + RTBLnum)
            RTBColumn.Text = " " & (selectionLength - selectedText.LastIndexOf(vbLf))
            LengthStatusLabel.Text = " " & RichTextBox1.TextLength
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        RichTextBox1.SelectAll()
    End Sub

    Private Sub DeselectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeselectAllToolStripMenuItem.Click
        RichTextBox1.DeselectAll()
    End Sub

    ''' <summary>
    ''' Works on the selection only; To List below does the same thing to the whole document.
    ''' </summary>
    Private Sub ConvertItemsToListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConvertItemsToListToolStripMenuItem.Click
        'ask the user what they want to use as the indicator for a / a new line in the textbox to be created or added to the list
        Dim symbol As Object = InputBox("Type in what you want to use as the indicator for a new item in the list (Example: ,)." + _
        "The character you define will be used to separate each item or text, " + _
        "into the resulting list" + vbCrLf & vbCrLf + _
        "Note: spaces count as a character so remember to use that if you have separated by a" + _
        "comma and a space, otherwise you can separate the text into a list between each space" + _
        "just by itself", "Convert to List")
        ' Each occurrence of the typed text becomes a CRLF, and Trim then removes whitespace and
        ' line breaks at both ends only. For example, red, green, blue with ", " gives three clean
        ' lines, but with "," alone the second and third lines keep their leading space.
        If Not (symbol Is "") Then
            'replace the symbol entered by the user with a line (ex : if you want to separate the text in the textbox with a comma(,) then symbol variable will be ","
            'replace the symbol each time with a newline or next line so each time a new symbol is gottem, a new line is added
            'to dislpay as a list 
            RichTextBox1.SelectedText = RichTextBox1.SelectedText.Replace(symbol.ToString(), vbCrLf).Trim

        Else
            'wants to cancel, so no changes made
            Exit Sub
        End If
    End Sub

    Private Sub ToUppercaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToUppercaseToolStripMenuItem.Click
        ' Assigning SelectedText replaces the selection; with nothing selected, an empty string is
        ' inserted and the text is unchanged. The lowercase and reverse handlers below work the
        ' same way.
        RichTextBox1.SelectedText = RichTextBox1.SelectedText.ToUpper
    End Sub

    Private Sub ToLowercaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToLowercaseToolStripMenuItem.Click
        RichTextBox1.SelectedText = RichTextBox1.SelectedText.ToLower
    End Sub

    Private Sub ReverseTextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReverseTextToolStripMenuItem.Click
        ' StrReverse reverses the character order of the whole selection, line breaks included.
        RichTextBox1.SelectedText = StrReverse(RichTextBox1.SelectedText)
    End Sub

    Private Sub CurrentDateTimeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentDateTimeToolStripMenuItem.Click
        ' FormatDateTime with no format argument uses the general date format of the current
        ' culture; the result replaces any selection or is inserted at the caret.
        RichTextBox1.SelectedText = FormatDateTime(Now)
    End Sub

    Private Sub FindToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindToolStripMenuItem.Click
        ' The form is shown before its fields are set. The selection seeds the search box, and
        ' Replace All starts enabled only when there is seeded text.
        FormFind.Show()
        If RichTextBox1.SelectionLength = 0 Then
            FormFind.txtFind.Text = ""
            FormFind.BtnReplaceAll.Enabled = False
        Else
            FormFind.txtFind.Text = RichTextBox1.SelectedText
            FormFind.BtnReplaceAll.Enabled = True
        End If
    End Sub

    Private Sub ToListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToListToolStripMenuItem.Click
        'ask the user what they want to use as the indicator for a / a new line in the textbox to be created or added to the list
        Dim symbol As Object = InputBox("Type in what you want to use as the indicator for a new item in the list (Example: ,)." + _
        "The character you define will be used to separate each item or text, " + _
        "into the resulting list" + vbCrLf & vbCrLf + _
        "Note: spaces count as a character so remember to use that if you have separated by a" + _
        "comma and a space, otherwise you can separate the text into a list between each space" + _
        "just by itself", "Convert to List")
        ' Same replacement as Convert Items To List, but over the whole document, so Trim applies
        ' to the start and end of the document rather than of a selection.
        If Not (symbol Is "") Then
            'replace the symbol entered by the user with a line (ex : if you want to separate the text in the textbox with a comma(,) then symbol variable will be ","
            'replace the symbol each time with a newline or next line so each time a new symbol is gottem, a new line is added
            'to dislpay as a list 
            RichTextBox1.Text = RichTextBox1.Text.Replace(symbol.ToString(), vbCrLf).Trim
        Else
            'wants to cancel, so no changes made
            Exit Sub
        End If
    End Sub

    Private Sub AlphabeticallyNumericallyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlphabeticallyNumericallyToolStripMenuItem.Click
        FormAutoSort.Show()
    End Sub

    Private Sub CursorLocationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CursorLocationToolStripMenuItem.Click
        ' Scrolls the view back to the caret without moving it.
        RichTextBox1.ScrollToCaret()
    End Sub

    Private Sub StartOfDocumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartOfDocumentToolStripMenuItem.Click
        ' Select with length 0 places the caret with an empty selection; End of Document below
        ' uses the text length the same way.
        RichTextBox1.Select(0, 0)
    End Sub

    Private Sub EndOfDocumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndOfDocumentToolStripMenuItem.Click
        RichTextBox1.Select(RichTextBox1.Text.Length, 0)
    End Sub

    Private Sub StatisticsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatisticsToolStripMenuItem.Click
        ' Words are runs between spaces and LF breaks, with empty pieces dropped; tabs are not
        ' separators. For example, one, two spaces, two, LF, three counts as 3 words, because the
        ' double space yields an empty entry that is removed.
        Dim words As String() = RichTextBox1.Text.Split(New Char() {" "c, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
        Dim charac As Integer = RichTextBox1.TextLength
        ' Lines counts hard line breaks, not wrapped display lines, and the line total is shown
        ' only when word wrap is off.
        Dim linesCount As Integer = RichTextBox1.Lines.Length
        Dim wordCount As Integer = words.Length
        If WordWrapToolStripMenuItem.Checked = True Then
            MessageBox.Show("Total Characters: " & charac & vbNewLine & "Total Words: " & wordCount, "Statistics", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

        Else
            MessageBox.Show("Total Characters: " & charac & vbNewLine & "Total Words: " & wordCount & vbNewLine & "Total Lines: " & linesCount, "Statistics", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
    End Sub

    Private Sub AlwaysOnTopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlwaysOnTopToolStripMenuItem.Click
        ' The handler flips Checked itself, keeping the check mark, TopMost and the status text in
        ' step; the URL detection and item margin toggles follow the same pattern.
        If AlwaysOnTopToolStripMenuItem.Checked = True Then
            Me.TopMost = False
            AlwaysOnTopStatusIndicator.Text = "Off"
            AlwaysOnTopToolStripMenuItem.Checked = False
        ElseIf AlwaysOnTopToolStripMenuItem.Checked = False Then
            Me.TopMost = True
            AlwaysOnTopStatusIndicator.Text = "On"
            AlwaysOnTopToolStripMenuItem.Checked = True
        End If
    End Sub

    Private Sub WordWrapToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WordWrapToolStripMenuItem.Click
        If WordWrapToolStripMenuItem.Checked = True Then
            ' With wrap off, the line and column indicators become visible and
            ' Functions.LineStatusInfo fills them at once; the length caption stops springing and
            ' aligns left.
            RichTextBox1.WordWrap = False
            WordWrapToolStripMenuItem.Checked = False
            WordWrapStatusIndicator.Text = "Off"
            RTBLine.Visible = True
            RTBColumn.Visible = True
            LineStatusCaption.Visible = True
            ColumnStatusCaption.Visible = True
            LengthStatusCaption.Spring = False
            LengthStatusCaption.TextAlign = ContentAlignment.MiddleLeft
            Functions.LineStatusInfo()
            ' The panel's x position depends on the wrap state: menu width minus (panel width −
            ' 30) here, and minus (panel width + 30) in the wrap-on branch. With a menu 800 wide
            ' and a panel 200 wide, that gives 630 here and 570 below.
            QuickSearchPanel.Location = New Point((Me.MenuStrip1.Width - (Me.QuickSearchPanel.Width - 30)), QuickSearchPanel.Location.Y)
        Else
            RichTextBox1.WordWrap = True
            WordWrapToolStripMenuItem.Checked = True
            WordWrapStatusIndicator.Text = "On"
            ' With wrap on, line and column are cleared as well as hidden, so no stale values
            ' remain; the length caption springs to fill the strip and aligns right.
            RTBLine.Text = ""
            RTBColumn.Text = ""
            RTBLine.Visible = False
            RTBColumn.Visible = False
            LineStatusCaption.Visible = False
            ColumnStatusCaption.Visible = False
            LengthStatusCaption.Spring = True
            LengthStatusCaption.TextAlign = ContentAlignment.MiddleRight
            QuickSearchPanel.Location = New Point((Me.MenuStrip1.Width - (Me.QuickSearchPanel.Width + 30)), QuickSearchPanel.Location.Y)
        End If
    End Sub

    Private Sub ShowItemMarginToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowItemMarginToolStripMenuItem.Click
        If ShowItemMarginToolStripMenuItem.Checked = True Then
            ShowItemMarginToolStripMenuItem.Checked = False
            ' Toggles the icon margin on the left of the editor's context menu.
            ContextMenuStrip1.ShowImageMargin = False
        ElseIf ShowItemMarginToolStripMenuItem.Checked = False Then
            ShowItemMarginToolStripMenuItem.Checked = True
            ContextMenuStrip1.ShowImageMargin = True
        End If
    End Sub

    Private Sub ApplicationDirectoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplicationDirectoryToolStripMenuItem.Click
        System.Diagnostics.Process.Start("Explorer.exe", System.Windows.Forms.Application.StartupPath)
    End Sub

    Private Sub ZoomHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomHelpToolStripMenuItem.Click
        MessageBox.Show("You can zoom in or out by holding down the Ctrl key and using your mouse scroll." + _
                        "If you want to go back to the default zoom setting for the text, just use the Default Settings " + _
                        "option above this help button.", "Zoom Help", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub DefaultSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultSettingsToolStripMenuItem.Click
        ' Setting a different value first forces the control to apply a change. After Ctrl+wheel
        ' zooming the property can still read 1.0, and assigning the same value again would then
        ' have no visible effect.
        RichTextBox1.ZoomFactor = 1.5F
        RichTextBox1.ZoomFactor = 1.0F
    End Sub

    Private Sub RichTextBox1_MouseWheel(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.MouseWheel
        RichTextBox1.ZoomFactor = 1.0F
    End Sub

    Private Sub TextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextToolStripMenuItem.Click
        Dim textColor As New ColorDialog
        ' Only an OK result changes the text colour; the top and bottom bar handlers below follow
        ' the same rule for their strips.
        If (textColor.ShowDialog() <> System.Windows.Forms.DialogResult.OK) Then
            textColor.Color = RichTextBox1.ForeColor
        Else
            RichTextBox1.ForeColor = textColor.Color
        End If
    End Sub

    Private Sub TopBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TopBarToolStripMenuItem.Click
        Dim menuBarBackBrush As New ColorDialog
        If (menuBarBackBrush.ShowDialog() <> System.Windows.Forms.DialogResult.OK) Then
            menuBarBackBrush.Color = MenuStrip1.BackColor
        Else
            MenuStrip1.BackColor = menuBarBackBrush.Color
        End If
    End Sub

    Private Sub BottomBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BottomBarToolStripMenuItem.Click
        Dim statusBarBackBrush As New ColorDialog
        If (statusBarBackBrush.ShowDialog() <> System.Windows.Forms.DialogResult.OK) Then
            statusBarBackBrush.Color = StatusStrip1.BackColor
        Else
            StatusStrip1.BackColor = statusBarBackBrush.Color
        End If
    End Sub

    Private Sub BackgroundToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackgroundToolStripMenuItem.Click
        Dim myColor As New ColorDialog
        ' The dialog opens on the current background, and any result other than Cancel applies the
        ' chosen colour.
        myColor.Color = RichTextBox1.BackColor
        If (myColor.ShowDialog() <> System.Windows.Forms.DialogResult.Cancel) Then
            RichTextBox1.BackColor = myColor.Color
        End If
    End Sub

    Private Sub ShowFonts(ByVal arg As Object)
        ' Called on a worker thread by the Font menu item. There InvokeRequired is true, so Invoke
        ' reruns this method on the UI thread with the same argument and blocks the worker until
        ' the dialog closes; that second pass takes the Else branch.
        If Me.InvokeRequired Then
            ' Using arguments to avoid the potential of accessing resources shared between threads
            Me.Invoke(New _SubName(AddressOf ShowFonts), New Object() {arg})
        Else
            ' The dialog must be called on the same thread that created the control
            Dim myFont As New FontDialog
            ' The dialog opens on the editor's current font, and only a non-Cancel result replaces
            ' it.
            myFont.Font = RichTextBox1.Font
            If (myFont.ShowDialog() <> System.Windows.Forms.DialogResult.Cancel) Then
                RichTextBox1.Font = myFont.Font
            End If
        End If
    End Sub

    Private Sub FontToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontToolStripMenuItem.Click
        ' AddressOf on a method with one Object parameter builds a parameterized thread start;
        ' Start with no argument passes Nothing as arg.
        Dim FontThread As New System.Threading.Thread(AddressOf Me.ShowFonts)
        FontThread.Start()
    End Sub

    Private Sub DetectURLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetectURLToolStripMenuItem.Click
        If DetectURLToolStripMenuItem.Checked = True Then
            DetectURLToolStripMenuItem.Checked = False
            RichTextBox1.DetectUrls = False
        ElseIf DetectURLToolStripMenuItem.Checked = False Then
            DetectURLToolStripMenuItem.Checked = True
            RichTextBox1.DetectUrls = True
        End If
    End Sub
    Private Sub Link_Clicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles RichTextBox1.LinkClicked
        ' The clicked link text is started through the shell, which opens it with the default
        ' handler for its scheme.
        System.Diagnostics.Process.Start(e.LinkText)
    End Sub

    Private Sub HTMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTMLToolStripMenuItem.Click
        Functions.HTMLTemplate()
    End Sub

    Private Sub CSSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CSSToolStripMenuItem.Click
        Functions.CSSTemplate()
    End Sub

    Private Sub ViewConfigToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewConfigToolStripMenuItem.Click
        Dim sb As String = ""
        Dim s As String = ""


        ' Only Yes continues; No and Cancel both leave the editor as it was.
        If MessageBox.Show("Are you sure you want to view the configuration file? Any changes made to this file may make unwanted changes to your user settings." _
        , "Important", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
            ' Pointing filepath at Config.ini makes a later Save write the edited text back into
            ' the configuration file.
            filepath.Text = System.IO.Directory.GetCurrentDirectory() + "\Config.ini"
            If File.Exists(System.IO.Directory.GetCurrentDirectory() + "\Config.ini") Then
                Try
                    FileOpen(1, filepath.Text, OpenMode.Input)
                    ' Lines are read one at a time and rejoined with LF, so the editor text ends
                    ' with an LF after the last line. A read error is swallowed and the editor
                    ' keeps its previous text, while Finally still frees file number 1.
                    Do While Not EOF(1)
                        s = LineInput(1)
                        sb &= s & vbLf
                    Loop
                    RichTextBox1.Text = sb
                Catch
                Finally
                    FileClose(1)
                End Try
                ' The editor now matches the file, so Save is disabled and the asterisk is removed
                ' from the title.
                SaveToolStripMenuItem.Enabled = False
                Me.Text = Me.Text.Replace("*", "")
            Else
                ' Writes the configuration file first so the read below has something to open; the
                ' read itself repeats the branch above.
                Functions.SaveDefaultConfig()
                filepath.Text = System.IO.Directory.GetCurrentDirectory() + "\Config.ini"
                Try
                    FileOpen(1, filepath.Text, OpenMode.Input)
                    Do While Not EOF(1)
                        s = LineInput(1)
                        sb &= s & vbLf
                    Loop
                    RichTextBox1.Text = sb
                Catch
                Finally
                    FileClose(1)
                End Try
                SaveToolStripMenuItem.Enabled = False
                Me.Text = Me.Text.Replace("*", "")
            End If
        Else
            Exit Sub
        End If
        ' Reached only after a Yes; refreshes the line and column indicators for the newly loaded
        ' text.
        Functions.LineStatusInfo()
    End Sub

    Private Sub ResetAllConfigToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetAllConfigToolStripMenuItem.Click
        If MessageBox.Show("Are you sure you want to reset the configuration to its default settings, based on the application build?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
            ' Only when Config.ini exists is it deleted and the application restarted; otherwise
            ' the user is warned and nothing changes.
            If System.IO.File.Exists(System.IO.Directory.GetCurrentDirectory() + "\Config.ini") Then
                System.IO.File.Delete(System.IO.Directory.GetCurrentDirectory() + "\Config.ini")
                MessageBox.Show("Successfully reset your application settings, and your configuration settings have been successfully restored." + _
                                "This program will now restart.", "Configuration Reset", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Application.Restart()
            Else
                MessageBox.Show("Our search could not find the Configuration file. Please close the application and execute it again.", "File not found", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            End If
        Else
            Exit Sub
        End If
    End Sub

    Private Sub LoadConfigToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadConfigToolStripMenuItem.Click
        ' Both branches end with Functions.LoadDefaultConfig; when Config.ini is missing it is
        ' first written by SaveDefaultConfig so the load has a file to read.
        If System.IO.File.Exists(System.IO.Directory.GetCurrentDirectory() + "\Config.ini") Then
            Functions.LoadDefaultConfig()
            MessageBox.Show("Default configuration has been loaded successfully!", "Configuration", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Else
            Functions.SaveDefaultConfig()
            Functions.LoadDefaultConfig()
            MessageBox.Show("Default configuration has been loaded successfully!", "Configuration", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
    End Sub

    Private Sub SaveCurrentConfigToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveCurrentConfigToolStripMenuItem.Click
        ' Uses the same SaveDefaultConfig routine that the other config handlers call to create
        ' Config.ini.
        Functions.SaveDefaultConfig()
        MessageBox.Show("Current configuration has been saved successfully!", "Configuration", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub

    Private Sub TabConfigurationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabConfigurationToolStripMenuItem.Click
        ' ShowDialog opens the tab settings modally, unlike the Find, Sort and Encryption forms,
        ' which open with Show.
        FormTabs.ShowDialog()
    End Sub

    Private Sub VisitWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitWebsiteToolStripMenuItem.Click
        System.Diagnostics.Process.Start(Functions.MyWebsiteURL)
    End Sub

    Private Sub CreatorHomepageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreatorHomepageToolStripMenuItem.Click
        System.Diagnostics.Process.Start(Functions.MyContactURL)
    End Sub

    Private Sub DonateToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DonateToolStripMenuItem1.Click
        System.Diagnostics.Process.Start("http://donations.example/donate.php")
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        MessageBox.Show("This program was coded by " + Functions.Creator + " ©" + Functions.AppDate + vbCrLf + vbCrLf + _
        "Visit: " + Functions.MyWebsiteURL, "About " + Functions.AppInfo, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub OpenLinkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenLinkToolStripMenuItem.Click
        ' The selected text is passed to the shell as it is; the context menu shows this item only
        ' when the selection looks like a link.
        System.Diagnostics.Process.Start(RichTextBox1.SelectedText)
    End Sub


    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        If RichTextBox1.SelectedText.StartsWith("www.") AndAlso RichTextBox1.SelectedText.Length > 6 Then
            'show open link if selectedtext is a url
            OpenLinkToolStripMenuItem.Visible = True
            OpenLinkSeparator.Visible = True
            OpenLinkToolStripMenuItem.Text = "Open " + RichTextBox1.SelectedText.Trim
        ElseIf (RichTextBox1.SelectedText.Contains("http")) AndAlso (RichTextBox1.SelectedText.Contains("://")) AndAlso (RichTextBox1.SelectedText.Contains(".")) Then
            'show open link if selected text is a url
            OpenLinkToolStripMenuItem.Visible = True
            OpenLinkSeparator.Visible = True
            OpenLinkToolStripMenuItem.Text = "Open " + RichTextBox1.SelectedText.Trim
        Else
            'hide open link option if selectedText isn't a url
            OpenLinkToolStripMenuItem.Visible = False
            OpenLinkSeparator.Visible = False
        End If
    End Sub

    Private Sub UndoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem1.Click
        ' Context-menu items forward to their main-menu twins with PerformClick, so each action is
        ' written in only one handler.
        UndoToolStripMenuItem.PerformClick()
    End Sub

    Private Sub RedoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem1.Click
        RedoToolStripMenuItem.PerformClick()
    End Sub

    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        CutToolStripMenuItem.PerformClick()
    End Sub

    Private Sub CopyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        CopyToolStripMenuItem.PerformClick()
    End Sub

    Private Sub PasteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        PasteToolStripMenuItem.PerformClick()
    End Sub

    Private Sub DeselectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeselectAllToolStripMenuItem1.Click
        DeselectAllToolStripMenuItem.PerformClick()
    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        SelectAllToolStripMenuItem.PerformClick()
    End Sub

    Private Sub FindToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindToolStripMenuItem1.Click
        FindToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ToListToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToListToolStripMenuItem1.Click
        ToListToolStripMenuItem.PerformClick()
    End Sub

    Private Sub AlphabeticallyNumericallyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlphabeticallyNumericallyToolStripMenuItem1.Click
        AlphabeticallyNumericallyToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ZoomDefaultToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomDefaultToolStripMenuItem.Click
        ' The context-menu zoom reset reuses the two-step reset of Default Settings.
        DefaultSettingsToolStripMenuItem.PerformClick()
    End Sub

End Class
