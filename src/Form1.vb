' Implements a plain-text editor window around RichTextBox1 and tracks the open document through
' three pieces of form state. The first is the hidden filepath control's Text, which holds the
' attached file's path or the literal "filepath" when no file is attached. The second is
' SaveToolStripMenuItem.Enabled, which most handlers treat as the unsaved-changes flag, and the
' third is a leading "*" in the window title. New, Open, drag-and-drop and closing share one
' pattern: if there are unsaved changes, ask whether to save, write through a Save As dialog or
' Functions.WriteTextFile, and only then replace or clear the document and reset that state. Files
' are read and written with the VB file-number API under number 1, opened and closed around each
' read or write.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks for confirmation and, on Yes, hands the saving of the current settings to
    ''' Functions.SaveDefaultConfig; any other answer returns with nothing changed.
    ''' </summary>
    Private Sub SaveCurrentConfigToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sc As MsgBoxResult = MessageBox.Show("Are you sure you want to save all of the user settings to the configuration file?", "Important", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        Select Case sc
            Case Windows.Forms.DialogResult.Yes
                Functions.SaveDefaultConfig()
            Case Windows.Forms.DialogResult.No
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Same confirmation pattern as the save handler above, but Yes runs
    ''' Functions.LoadDefaultConfig instead.
    ''' </summary>
    Private Sub LoadOriginalConfigToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sc As MsgBoxResult = MessageBox.Show("Are you sure you want to load all of the user settings to the configuration file?", "Important", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

        Select Case sc
            Case Windows.Forms.DialogResult.Yes
                Functions.LoadDefaultConfig()
            Case Windows.Forms.DialogResult.No
                Exit Sub

        End Select
    End Sub

    ''' <summary>
    ''' Sets up the editor and status bar, then runs the configuration step before the option checks
    ''' below, so those checks apply whatever Checked states the menu items hold once that step is
    ''' done.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RichTextBox1.AutoWordSelection = True

        filepath.Visible = False

        RichTextBox1.HideSelection = False
        RichTextBox1.Text = ""
        Me.Text = Functions.AppInfo

        Me.CreatorHomepageToolStripMenuItem.Text = Functions.Creator + " Homepage"
        Me.VisitWebsiteToolStripMenuItem.Text = "Visit " + Functions.WebsiteName

        QuickSearchPanel.Visible = False

        Functions.LineStatusInfo()
        ReloadOriginalToolStripMenuItem.Enabled = False


        fontsize.Visible = False
        fonttype.Visible = False
        Me.CreatorHomepageToolStripMenuItem.Text = Functions.Creator + " Homepage"

        ' Caret position plus selection length; with the text just cleared this reads " 0".
        Me.LengthStatusLabel.Text = " " + CStr(Me.RichTextBox1.SelectionStart + Me.RichTextBox1.SelectionLength)
        SaveToolStripMenuItem.Enabled = False

        Me.Text = Me.Text.Replace("*", "")

        ' The file is looked up in the current working directory, which need not be the program's
        ' folder; when it is absent, SaveDefaultConfig runs instead of LoadDefaultConfig.
        If System.IO.File.Exists(IO.Directory.GetCurrentDirectory + "\Config.ini") Then
            Functions.LoadDefaultConfig()
        Else
            Functions.SaveDefaultConfig()
        End If

        ' With word wrap on, the line and column readouts are hidden and the length caption
        ' springs right-aligned across the status bar; with it off, line and column start at " 1"
        ' and are shown.
        If WordWrapToolStripMenuItem.Checked = True Then
            Me.RTBLine.Visible = False
            Me.RTBColumn.Visible = False
            Me.LineStatusCaption.Visible = False
            Me.LengthStatusCaption.Spring = False
            Me.LengthStatusCaption.TextAlign = ContentAlignment.MiddleRight
            Me.LengthStatusCaption.Spring = True

            Me.WordWrapStatusIndicator.Text = "On"
            Functions.LineStatusInfo()

            ' Pins the quick-search panel near the menu strip's right edge and keeps its current
            ' Y: an 800-wide menu strip and a 200-wide panel put its left edge at 800 - (200 + 23)
            ' = 577.
            Me.QuickSearchPanel.Location = New Point(MenuStrip1.Width - (QuickSearchPanel.Width + 23), QuickSearchPanel.Location.Y)

        ElseIf WordWrapToolStripMenuItem.Checked = False Then
            Me.RTBLine.Text = " 1"
            Me.RTBColumn.Text = " 1"
            Me.RTBLine.Visible = True
            Me.RTBColumn.Visible = True
            Me.LineStatusCaption.Visible = True
            Me.ColumnStatusCaption.Visible = True
            Me.LengthStatusCaption.TextAlign = ContentAlignment.MiddleLeft

            Me.WordWrapStatusIndicator.Text = "Off"
        End If

        If AlwaysOnTopToolStripMenuItem.Checked = True Then
            Me.AlwaysOnTopStatusIndicator.Text = "On"
        Else
            Me.AlwaysOnTopStatusIndicator.Text = "Off"

        End If

        ' Each option below copies one menu item's Checked state onto the control it governs; the
        ' click handlers keep the same pairs in step at runtime, as AllowDragDrop's does.
        If AutoSelectionToolStripMenuItem.Checked = True Then
            Me.RichTextBox1.AutoWordSelection = True
        ElseIf AutoSelectionToolStripMenuItem.Checked = False Then
            Me.RichTextBox1.AutoWordSelection = False
        End If


        If AllowDragDropToolStripMenuItem.Checked = True Then
            Me.RichTextBox1.AllowDrop = True
        ElseIf AllowDragDropToolStripMenuItem.Checked = False Then
            Me.RichTextBox1.AllowDrop = False
        End If


        If ShowItemMarginToolStripMenuItem.Checked = True Then
            Me.ContextMenuStrip1.ShowImageMargin = True

        ElseIf ShowItemMarginToolStripMenuItem.Checked = False Then
            Me.ContextMenuStrip1.ShowImageMargin = False
        End If

        If DetectURLToolStripMenuItem.Checked = True Then
            Me.RichTextBox1.DetectUrls = True
        ElseIf DetectURLToolStripMenuItem.Checked = False Then
            Me.RichTextBox1.DetectUrls = False
        End If
    End Sub

    ''' <summary>
    ''' Decides whether the window may close. With Save disabled there is nothing unsaved and the
    ''' close goes ahead; otherwise the user can save, discard or cancel, and a cancelled Save As
    ''' dialog or a False result from WriteTextFile sets e.Cancel so the window stays open.
    ''' </summary>
    Private Sub Form_Close(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If SaveToolStripMenuItem.Enabled = False Then
            Me.Text = Me.Text.Replace("*", "")
            Exit Sub
        ElseIf SaveToolStripMenuItem.Enabled = True Then
            ' The star is put on the title before prompting, so it is showing if the prompt ends
            ' with the window kept open.
            If Not Me.Text.Contains("*") Then
                Me.Text = "*" + Me.Text
            End If
            Dim results As MsgBoxResult = MessageBox.Show("Do you want to save the current document first?", "Important", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            Select Case results
                Case Windows.Forms.DialogResult.Yes
                    ' The literal "filepath" means no file is attached, so the text has to go
                    ' through Save As; the chosen path is written to but not recorded in filepath.
                    If filepath.Text = "filepath" Then
                        SaveFileDialog1.Filter = "Text file (*.txt)|*.txt|All files (*.*)|*.*"
                        ' Starts the dialog at the root of the drive holding the system folder:
                        ' "C:\Windows\system32" split on "\" gives "C:" first, so the directory is
                        ' "C:\".
                        SaveFileDialog1.InitialDirectory = Split(Environment.GetFolderPath(Environment.SpecialFolder.System), "\")(0) + "\"
                        ' Cancelling the dialog cancels the close, as Cancel in the prompt does.
                        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then
                            e.Cancel = True
                        ElseIf Not (SaveFileDialog1.FileName = "") Then
                            ' OpenMode.Output creates or truncates the file, and PrintLine writes
                            ' a line break after the text, so a document "a" is saved as "a"
                            ' followed by a newline.
                            FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
                            PrintLine(1, RichTextBox1.Text)
                            FileClose(1)
                        End If
                    Else
                        ' With a file attached, WriteTextFile does the write; a False result keeps
                        ' the window open.
                        If Not Functions.WriteTextFile() Then e.Cancel = True
                    End If
                ' No closes the window and the unsaved text is dropped.
                Case Windows.Forms.DialogResult.No

                Case Windows.Forms.DialogResult.Cancel
                    e.Cancel = True

            End Select

        End If
    End Sub

#Region "Allow Drag & Drop"
    ''' <summary>
    ''' Flips the menu check and RichTextBox1.AllowDrop together, so they stay equal as Load set
    ''' them.
    ''' </summary>
    Private Sub AllowDragDropToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllowDragDropToolStripMenuItem.Click
        If Me.AllowDragDropToolStripMenuItem.Checked = True Then
            Me.AllowDragDropToolStripMenuItem.Checked = False
            Me.RichTextBox1.AllowDrop = False
        ElseIf Me.AllowDragDropToolStripMenuItem.Checked = False Then
            Me.AllowDragDropToolStripMenuItem.Checked = True
            Me.RichTextBox1.AllowDrop = True
        End If
    End Sub

    ''' <summary>
    ''' Only file drops get the Copy cursor; text or other data shows None, and DragDrop also
    ''' ignores anything that is not a file drop.
    ''' </summary>
    Private Sub RichTextBox1_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles RichTextBox1.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None

        End If
    End Sub

    ''' <summary>
    ''' Replaces the document with the first dropped file and ignores any others. When there are
    ''' unsaved changes it goes through the same save prompt as Open, and any exception along the
    ''' way ends in the Catch below.
    ''' </summary>
    Private Sub RichTextBox1_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles RichTextBox1.DragDrop
        Dim files() As String

        Dim sc As MsgBoxResult
        Try
            Me.LengthStatusLabel.Text = " " + CStr(RichTextBox1.TextLength)
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                ' Here the unsaved check is Save being enabled; the star is added to the title so
                ' it shows while the prompt is open.
                If SaveToolStripMenuItem.Enabled = True Then
                    If Not Me.Text.Contains("*") Then
                        Me.Text = "*" + Me.Text
                    End If
                    sc = MessageBox.Show("Do you want to save the curent document first?", "Important", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                    Select Case sc
                        Case Windows.Forms.DialogResult.Yes
                            ' For a file drop, GetData gives an array of full paths; only files(0)
                            ' is used.
                            files = e.Data.GetData(DataFormats.FileDrop)
                            If filepath.Text = "filepath" Then
                                SaveFileDialog1.Filter = "Text file (*.txt)|*.txt|All files (*.*)|*.*"
                                ' A cancelled save keeps the current document, as Cancel does.
                                If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
                                If Not (SaveFileDialog1.FileName = "") Then
                                    FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
                                    PrintLine(1, RichTextBox1.Text)
                                    FileClose(1)
                                End If
                            Else
                                ' With a file attached, it is written only if it still exists, and
                                ' a False from WriteTextFile also stops the drop.
                                If File.Exists(filepath.Text) Then
                                    If Not Functions.WriteTextFile() Then Exit Sub
                                Else
                                    ' As in New, Yes for a file gone from disk leaves everything as it is.
                                    Exit Sub
                                End If
                            End If
                            ' The file is read before the path and title change, so a file that
                            ' cannot be read leaves the current document as it was.
                            RichTextBox1.Text = My.Computer.FileSystem.ReadAllText(files(0))
                            SaveToolStripMenuItem.Enabled = False
                            Me.Text = Me.Text.Replace("*", "")
                            ReloadOriginalToolStripMenuItem.Enabled = False
                            Me.filepath.Text = files(0)
                            Dim full = files(0)
                            ' The title takes the text after the last backslash: in
                            ' "C:\docs\notes.txt" that backslash is at index 7, so "notes.txt"
                            ' follows AppInfo and " - ". A path with no backslash gives -1 + 1 =
                            ' 0, which keeps the whole string.
                            Dim f = full.Substring(full.LastIndexOf("\"c) + 1)
                            Me.Text = Functions.AppInfo + " - " + f

                        ' No discards the edits. As in Yes, the file is read before path and title
                        ' change, so a failed read reaches the Catch with both untouched.
                        Case Windows.Forms.DialogResult.No
                            files = e.Data.GetData(DataFormats.FileDrop)
                            RichTextBox1.Text = My.Computer.FileSystem.ReadAllText(files(0))
                            Me.filepath.Text = files(0)
                            SaveToolStripMenuItem.Enabled = False
                            Me.Text = Me.Text.Replace("*", "")
                            ReloadOriginalToolStripMenuItem.Enabled = False

                            Dim full = files(0)
                            Dim f = full.Substring(full.LastIndexOf("\"c) + 1)
                            Me.Text = Functions.AppInfo + " - " + f

                        Case Windows.Forms.DialogResult.Cancel
                            Exit Sub
                    End Select
                End If
                ' Runs when nothing was unsaved. It also runs after the Yes or No branch above,
                ' since both leave Save disabled, in which case files(0) is read and the same path
                ' and title are set a second time.
                If Not SaveToolStripMenuItem.Enabled = True Then
                    Me.Text = Me.Text.Replace("*", "")
                    files = e.Data.GetData(DataFormats.FileDrop)
                    Me.RichTextBox1.Text = My.Computer.FileSystem.ReadAllText(files(0))
                    SaveToolStripMenuItem.Enabled = False
                    Me.Text = Me.Text.Replace("*", "")
                    ReloadOriginalToolStripMenuItem.Enabled = False
                    Me.filepath.Text = files(0)
                    Dim full = files(0)
                    Dim f = full.Substring(full.LastIndexOf("\"c) + 1)
                    Me.Text = Functions.AppInfo + " - " + f

                End If

            End If
        Catch ex As Exception
            ' A folder, or a file that cannot be read, is reported and nothing else changes.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the file-related menu items in step with filepath, which other handlers set either to
    ''' a path or back to "filepath". This handler only turns Delete on; DeleteOriginal's handler
    ''' turns it off.
    ''' </summary>
    Private Sub filepath_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles filepath.TextChanged

        If filepath.Text <> "filepath" Then
            CurrentFileDirectoryToolStripMenuItem.Enabled = True


            If File.Exists(filepath.Text) Then
                DeleteOriginalToolStripMenuItem.Enabled = True

            End If

        Else
            CurrentFileDirectoryToolStripMenuItem.Enabled = False
        End If

        ' Encrypt and Decrypt follow whether the recorded path exists at the moment filepath
        ' changes, not whether it exists later.
        If File.Exists(filepath.Text) Then
            SimpleEncryptToolStripMenuItem.Enabled = True
            SimpleDecryptToolStripMenuItem.Enabled = True
        Else
            SimpleEncryptToolStripMenuItem.Enabled = False
            SimpleDecryptToolStripMenuItem.Enabled = False

        End If

    End Sub
#End Region

#Region "File Menu"
    ''' <summary>
    ''' Clears the editor and detaches any file in three stages run in order: the prompt for unsaved
    ''' text with no file attached, a reset when nothing is unsaved, and the prompt for unsaved text
    ''' with a file attached. A stage that resets leaves Save disabled, so later stages repeat the
    ''' reset or are skipped. A stage that gives up leaves Save enabled, so nothing later clears the
    ''' text.
    ''' </summary>
    Private Sub NewToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem1.Click
        Dim results As MsgBoxResult

        If filepath.Text = "filepath" Then

            If SaveToolStripMenuItem.Enabled = True Then

                results = MessageBox.Show("Do you want to save the curent document first?", "Important", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Select Case results
                    Case Windows.Forms.DialogResult.Yes

                        SaveFileDialog1.InitialDirectory = Split(Environment.GetFolderPath(Environment.SpecialFolder.System), "\")(0) + "\"
                        SaveFileDialog1.Filter = "Text file (*.txt)|*.txt|All files (*.*)|*.*"

                        ' Only a confirmed dialog saves and clears; dismissing it falls through
                        ' with Save still enabled and filepath unchanged, so both later stages are
                        ' skipped and the text stays.
                        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                            If Not (SaveFileDialog1.FileName = "") Then
                                FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
                                PrintLine(1, RichTextBox1.Text)
                                FileClose(1)
                            End If
                            ' The file just written is not attached: the editor is emptied and
                            ' filepath goes back to the sentinel.
                            RichTextBox1.Text = ""
                            SaveToolStripMenuItem.Enabled = False
                            Me.Text = Me.Text.Replace("*", "")
                            ReloadOriginalToolStripMenuItem.Enabled = False
                            filepath.Text = "filepath"
                            Me.Text = Functions.AppInfo
                            Exit Sub
                        End If


                    Case Windows.Forms.DialogResult.No
                        RichTextBox1.Text = ""
                        filepath.Text = "filepath"
                        SaveToolStripMenuItem.Enabled = False
                        Me.Text = Me.Text.Replace("*", "")
                        ReloadOriginalToolStripMenuItem.Enabled = False
                        Me.Text = Functions.AppInfo

                    Case Windows.Forms.DialogResult.Cancel
                        Exit Sub

                End Select

            End If

        End If

        ' With nothing unsaved, an attached file is detached as well, so this case always ends
        ' with an empty, unattached editor.
        If Not SaveToolStripMenuItem.Enabled = True Then
            Me.Text = Me.Text.Replace("*", "")
            RichTextBox1.Text = ""
            filepath.Text = "filepath"
            Me.Text = Functions.AppInfo
        End If

        If filepath.Text <> "filepath" Then
            If SaveToolStripMenuItem.Enabled = True Then
                If Not Me.Text.Contains("*") Then
                    Me.Text = "*" + Me.Text
                End If
                ' Only Yes and No are offered here, unlike the YesNoCancel prompt of the first
                ' stage.
                Dim sc As MsgBoxResult = MessageBox.Show("Do you want to save the curent document first?", "Important", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If sc = Windows.Forms.DialogResult.Yes Then
                    ' The text is saved and cleared only if the file still exists on disk and
                    ' was written. Otherwise Yes leaves everything as it is.
                    If File.Exists(filepath.Text) AndAlso Functions.WriteTextFile() Then
                        Me.Text = Functions.AppInfo
                        RichTextBox1.Text = ""
                        filepath.Text = "filepath"
                        SaveToolStripMenuItem.Enabled = False
                        Me.Text = Me.Text.Replace("*", "")
                        ReloadOriginalToolStripMenuItem.Enabled = False
                    End If
                ElseIf sc = Windows.Forms.DialogResult.No Then
                    RichTextBox1.Text = ""
                    filepath.Text = "filepath"
                    SaveToolStripMenuItem.Enabled = False
                    Me.Text = Me.Text.Replace("*", "")
                    ReloadOriginalToolStripMenuItem.Enabled = False
                    Me.Text = Functions.AppInfo
                Else
                    Exit Sub
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Offers to save when the title carries the star, then shows the Open dialog and reads the
    ''' chosen file line by line. Unlike New and drag-and-drop, the unsaved check here is the
    ''' title's star rather than Save's Enabled state.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        If Me.Text.Contains("*") Then
            Dim sc As MsgBoxResult = MessageBox.Show("Do you want to save the curent document first?", "Important", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Select Case sc
                Case Windows.Forms.DialogResult.Yes
                    If filepath.Text = "filepath" Then
                        With SaveFileDialog1
                            .Title = "Save As"
                            .OverwritePrompt = True
                            .InitialDirectory = "sdf"
                            .FileName = ""
                            .Filter = "Text file (*.txt)|*.txt|All files (*.*)|*.*"
                            ' A cancelled save keeps the current document, as Cancel does.
                            If .ShowDialog() <> DialogResult.OK Then Exit Sub
                        End With
                        If Not (SaveFileDialog1.FileName = "") Then
                            FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
                            PrintLine(1, RichTextBox1.Text)
                            FileClose(1)
                        End If
                        ' The text was written to the chosen path without attaching it; the
                        ' unsaved state is cleared before the Open dialog appears.
                        Me.Text = Me.Text.Replace("*", "")
                        SaveToolStripMenuItem.Enabled = False
                        ReloadOriginalToolStripMenuItem.Enabled = False
                    ElseIf File.Exists(filepath.Text) Then
                        If Not Functions.WriteTextFile() Then Exit Sub
                    Else
                        ' As in New, Yes for a file gone from disk leaves everything as it is.
                        Exit Sub
                    End If


                ' No keeps the edits only until a file is picked below; they are then replaced
                ' without being saved.
                Case Windows.Forms.DialogResult.No
                    'continue

                Case Windows.Forms.DialogResult.Cancel
                    Exit Sub

            End Select
        End If

        Dim TMP As String = ""
        Dim line As String = ""
        OpenFileDialog1.Title = "Open A File:"
        ' Same drive-root starting folder as the save dialogs, for example "C:\".
        OpenFileDialog1.InitialDirectory = Split(Environment.GetFolderPath(Environment.SpecialFolder.System), "\")(0) + "\"
        ' Clearing FileName means a cancelled dialog leaves it empty, which is how the check below
        ' skips reading; the dialog's own result is not examined.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "All Files |*.*"

        OpenFileDialog1.ShowDialog()
        If Not (OpenFileDialog1.FileName = "") Then
            Try
                FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input)
                ' LineInput strips each line ending and an LF is added back. Any file
                ' therefore comes in with LF endings and a trailing break: "a" CRLF "b"
                ' loads as "a" LF "b" LF.
                Do Until EOF(1)
                    line = LineInput(1)
                    TMP = TMP + line + vbLf
                Loop

                RichTextBox1.Text = TMP
                ' Only a file read to its end is attached to the editor.
                Dim full = OpenFileDialog1.FileName
                Dim f = full.Substring(full.LastIndexOf("\"c) + 1)
                Me.Text = Functions.AppInfo + " - " + f
                Me.filepath.Text = OpenFileDialog1.FileName
                SaveToolStripMenuItem.Enabled = False
                Me.Text = Me.Text.Replace("*", "")
                ReloadOriginalToolStripMenuItem.Enabled = False
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                ' Runs whether or not reading succeeded. It releases file number 1.
                FileClose(1)
            End Try

        End If
        ' Runs on every path that reaches it, whether or not a file was loaded, so the readout
        ' matches the current text.
        Me.LengthStatusLabel.Text = " " + CStr(Me.RichTextBox1.TextLength)

    End Sub

    ''' <summary>
    ''' Opens Explorer on the attached file's folder while the file still exists; otherwise it
    ''' explains that the file is gone.
    ''' </summary>
    Private Sub CurrentFileDirectoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentFileDirectoryToolStripMenuItem.Click
        Dim folder As String = Nothing
        Dim fileName As String = Nothing

        If File.Exists(filepath.Text) Then
            ' For "C:\docs\a.txt" the substring from the last backslash is "\a.txt"; removing it
            ' and appending "\" gives "C:\docs\".
            fileName = filepath.Text.Substring(filepath.Text.LastIndexOf("\"))
            folder = filepath.Text.Replace(fileName, "") + "\"

            Process.Start("explorer.exe", folder)
            Exit Sub

        End If

        ' The OK or Cancel answer is not used; either one just closes the message.
        MessageBox.Show("The loaded file no longer exists. It might have been deleted, renamed or moved elsewhere after the time of loading it into the editor.", "File no longer exists", MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)



    End Sub

    ''' <summary>
    ''' Discards the edits by rereading the attached file. Only a successful read clears the unsaved
    ''' state and disables this item again.
    ''' </summary>
    Private Sub ReloadOriginalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadOriginalToolStripMenuItem.Click
        Dim Tmp As String = ""
        Dim line As String = ""

        Try
            ' Reloads the recorded file the same way Open reads it, so line endings come back as
            ' LF.
            FileOpen(1, Me.filepath.Text, OpenMode.Input)
            Do Until EOF(1)
                line = LineInput(1)
                Tmp = Tmp + line + vbLf
            Loop

            RichTextBox1.Text = Tmp
        Catch ex As Exception
            ' A file that cannot be read leaves the edits and the unsaved state as they are.
            MessageBox.Show(ex.Message)
            Exit Sub
        Finally
            ' Finally also runs when the Catch exits the Sub, so file number 1 is closed on both
            ' paths.
            FileClose(1)
        End Try
        SaveToolStripMenuItem.Enabled = False
        Me.Text = Me.Text.Replace("*", "")
        ReloadOriginalToolStripMenuItem.Enabled = False
    End Sub

    ''' <summary>
    ''' Deletes the attached file from disk without asking and resets the editor to an empty,
    ''' unattached document; if the file is already gone, nothing happens.
    ''' </summary>
    Private Sub DeleteOriginalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteOriginalToolStripMenuItem.Click
        If File.Exists(Me.filepath.Text) Then
            File.Delete(filepath.Text)
            ' Changing filepath fires filepath_TextChanged, which updates the file-related menu
            ' items for the detached state.
            Me.filepath.Text = "filepath"
            Me.Text = Functions.AppInfo
            ReloadOriginalToolStripMenuItem.Enabled = False
            DeleteOriginalToolStripMenuItem.Enabled = False
            SaveToolStripMenuItem.Enabled = False
            Me.Text = Me.Text.Replace("*", "")
            RichTextBox1.Text = ""
        End If
    End Sub


#End Region


End Class
