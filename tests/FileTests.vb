''' <summary>The File menu, the start and the configuration file.</summary>
Public Module FileTests

    ''' <summary>
    ''' Runs the built program as its own process in a new "start" folder, with UseShellExecute off
    ''' so the working folder applies. It expects the program to write Config.ini there with the
    ''' forms' defaults and to stay open. Directories uses this folder again.
    ''' </summary>
    Public Sub Start()
        Dim folder As String = IO.Path.Combine(Work, "start")
        IO.Directory.CreateDirectory(folder)
        ' The executable is found relative to the test's base folder, two levels up and into the
        ' source project's Debug output.
        Dim program As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../src/bin/Debug/net48/NotepadPlus.exe"))
        Dim run As Process = Process.Start(New ProcessStartInfo(program) With {.WorkingDirectory = folder, .UseShellExecute = False})
        Try
            Dim config As String = IO.Path.Combine(folder, "Config.ini")
            ' Waits up to 30 seconds until the file holds "Visit: ", and only then reads it.
            Check(WaitFor(Function() IO.File.Exists(config) AndAlso IO.File.ReadAllText(config).Contains("Visit: "), 30000), "Config.ini is not written on the first start")
            Dim text As String = IO.File.ReadAllText(config)
            Check(text.Contains("[Tab Spacing Size] value=""4""") AndAlso text.Contains("[Detect URL] value=""True""") AndAlso text.Contains("[Word Wrap] value=""False"""), "Config.ini lacks the forms' defaults")
            ' The program must still be running 2 seconds later, so WaitFor has to return False
            ' here.
            Check(Not WaitFor(Function() run.HasExited, 2000), "the program ended instead of showing its window")
        Finally
            ' The process is killed in Finally whether or not the checks passed, so no window is
            ' left behind.
            If Not run.HasExited Then run.Kill()
        End Try
        Same("JotPad v1.5", Form1.Text, "title")
    End Sub

    ''' <summary>
    ''' Each answer covers one prompt. Yes, then a file name for the Save As dialog, saves "kept"
    ''' with an added CRLF and clears the text. No clears without saving. Afterwards the title is
    ''' plain and Save is disabled.
    ''' </summary>
    Public Sub NewAsksToSaveUnsavedText()
        Type("kept")
        Answer("Cancel")
        Form1.NewToolStripMenuItem1.PerformClick()
        Same("kept", EditorText(), "Cancel keeps the text")
        Dim saved As String = IO.Path.Combine(Work, "new-yes.txt")
        Answer("Yes", "file:" & saved)
        Form1.NewToolStripMenuItem1.PerformClick()
        Same("kept" & vbCrLf, IO.File.ReadAllText(saved), "Yes saves to the chosen file")
        Same("", EditorText(), "Yes then clears")
        Type("dropped")
        Answer("No")
        Form1.NewToolStripMenuItem1.PerformClick()
        Same("", EditorText(), "No clears")
        Same("JotPad v1.5", Form1.Text, "title")
        Check(Not Form1.SaveToolStripMenuItem.Enabled, "Save stays enabled")
    End Sub

    Public Sub OpenReadsTheFile()
        Dim path As String = MakeFile("open.txt", "one" & vbLf & "two")
        OpenFile(path)
        ' Opening adds a line feed after the last line, so "one", LF, "two" reads back with a
        ' trailing LF.
        Same("one" & vbLf & "two" & vbLf, Form1.RichTextBox1.Text, "text")
        Same(path, Form1.filepath.Text, "recorded path")
        Check(Form1.Text.StartsWith("JotPad v1.5 - ") AndAlso Form1.Text.EndsWith("open.txt"), "title " & Form1.Text)
        Check(Not Form1.SaveToolStripMenuItem.Enabled AndAlso Not Form1.Text.Contains("*"), "not clean")
        Dim locked As String = MakeFile("locked.txt", "x")
        ' The file is held open with no sharing so it cannot be read. OK answers the error
        ' message, and the recorded path must stay that of the previous file.
        Using hold As New IO.FileStream(locked, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None)
            Answer("file:" & locked, "OK")
            Form1.OpenToolStripMenuItem.PerformClick()
        End Using
        Same(path, Form1.filepath.Text, "a file that cannot be read is attached")
    End Sub

    Public Sub OpenAsksToSaveUnsavedText()
        Dim path As String = MakeFile("open2.txt", "b")
        Type("a")
        Answer("Cancel")
        Form1.OpenToolStripMenuItem.PerformClick()
        Same("a", EditorText(), "Cancel keeps the text")
        ' Yes followed by a cancelled Save As must keep both the text and the unsaved "*" mark in
        ' the title.
        Answer("Yes", "Cancel")
        Form1.OpenToolStripMenuItem.PerformClick()
        Check(EditorText() = "a" AndAlso Form1.Text.StartsWith("*"), "Yes and a cancelled Save As drop the unsaved state")
        Dim saved As String = IO.Path.Combine(Work, "open-yes.txt")
        ' Three answers in order: Yes to saving, the file for Save As (which is written with a
        ' CRLF), then the file to open.
        Answer("Yes", "file:" & saved, "file:" & path)
        Form1.OpenToolStripMenuItem.PerformClick()
        Check(IO.File.Exists(saved) AndAlso IO.File.ReadAllText(saved) = "a" & vbCrLf, "Yes does not save to the chosen file")
        Same("b" & vbLf, EditorText(), "Yes then opens the file")
        Type("c")
        Answer("No", "file:" & path)
        Form1.OpenToolStripMenuItem.PerformClick()
        Same("b" & vbLf, EditorText(), "No opens the file")
        ' With the recorded file deleted and only Yes queued, no Open dialog may be shown.
        IO.File.Delete(path)
        Type("d")
        Answer("Yes")
        Form1.OpenToolStripMenuItem.PerformClick()
        Check(Not Prompted("UNEXPECTED Open A File:"), "Yes for a file gone from disk goes on to open another")
    End Sub

    ''' <summary>
    ''' Typing adds a leading "*" to the title and enables Save. Both stay after a cancelled Save As
    ''' and go once a save succeeds.
    ''' </summary>
    Public Sub SaveAndSaveAs()
        Type("first")
        Check(Form1.Text.StartsWith("*") AndAlso Form1.SaveToolStripMenuItem.Enabled, "typing does not mark the document")
        Answer("Cancel")
        Form1.SaveToolStripMenuItem.PerformClick()
        Check(Form1.Text.StartsWith("*") AndAlso Form1.SaveToolStripMenuItem.Enabled, "a cancelled Save As marks the document saved")
        Dim path As String = IO.Path.Combine(Work, "save.txt")
        Answer("file:" & path)
        Form1.SaveToolStripMenuItem.PerformClick()
        ' The untitled Save goes through Save As and adds a CRLF, while the later Save to the
        ' recorded path writes "first second" as it stands.
        Same("first" & vbCrLf, IO.File.ReadAllText(path), "Save of an untitled text goes through Save As")
        Same(path, Form1.filepath.Text, "recorded path")
        Type(" second")
        Form1.SaveToolStripMenuItem.PerformClick()
        Same("first second", IO.File.ReadAllText(path), "Save writes the recorded file")
        Check(Not Form1.Text.Contains("*") AndAlso Not Form1.SaveToolStripMenuItem.Enabled, "still marked unsaved")
        Dim other As String = IO.Path.Combine(Work, "saveas.txt")
        Answer("file:" & other)
        Form1.SaveAsToolStripMenuItem.PerformClick()
        Same("first second" & vbCrLf, IO.File.ReadAllText(other), "Save As")
        Check(Form1.Text.EndsWith("saveas.txt"), "title " & Form1.Text)
    End Sub

    ''' <summary>
    ''' Save of a file deleted since opening must ask for a new name rather than recreate the old
    ''' file.
    ''' </summary>
    Public Sub SaveOfAFileGoneFromDiskAsksWhereToSave()
        Dim path As String = MakeFile("gone.txt", "x")
        OpenFile(path)
        IO.File.Delete(path)
        Type("y")
        Dim other As String = IO.Path.Combine(Work, "gone-saved.txt")
        Answer("file:" & other)
        Form1.SaveToolStripMenuItem.PerformClick()
        Check(IO.File.Exists(other) AndAlso Not IO.File.Exists(path), "not saved through Save As")
    End Sub

    ''' <summary>
    ''' An edit enables Reload Original. Reloading reads the file back, with the trailing line feed
    ''' that opening adds, and leaves the document clean.
    ''' </summary>
    Public Sub ReloadOriginal()
        Dim path As String = MakeFile("reload.txt", "original")
        OpenFile(path)
        Type("edit ")
        Check(Form1.ReloadOriginalToolStripMenuItem.Enabled, "Reload Original is not enabled by an edit")
        Form1.ReloadOriginalToolStripMenuItem.PerformClick()
        Same("original" & vbLf, Form1.RichTextBox1.Text, "text")
        Check(Not Form1.Text.Contains("*") AndAlso Not Form1.SaveToolStripMenuItem.Enabled, "not clean")
    End Sub

    ''' <summary>
    ''' Delete Original removes the file and returns to an untitled state: empty text, a plain
    ''' title, and the path label back to its "filepath" text.
    ''' </summary>
    Public Sub DeleteOriginal()
        Dim path As String = MakeFile("delete.txt", "gone")
        OpenFile(path)
        Check(Form1.DeleteOriginalToolStripMenuItem.Enabled, "Delete Original is not enabled for an opened file")
        Form1.DeleteOriginalToolStripMenuItem.PerformClick()
        Check(Not IO.File.Exists(path), "file still on disk")
        Same("", EditorText(), "text")
        Same("JotPad v1.5", Form1.Text, "title")
        Same("filepath", Form1.filepath.Text, "recorded path")
    End Sub

    ''' <summary>
    ''' Current File Directory is enabled only while a file is recorded. For a file gone from disk
    ''' it shows a message instead.
    ''' </summary>
    Public Sub Directories()
        Check(Not Form1.CurrentFileDirectoryToolStripMenuItem.Enabled, "Current File Directory is enabled with no file")
        ' No check follows; the click only has to complete.
        Form1.ApplicationDirectoryToolStripMenuItem.PerformClick()
        Dim path As String = MakeFile("folder.txt", "x")
        OpenFile(path)
        Check(Form1.CurrentFileDirectoryToolStripMenuItem.Enabled, "Current File Directory is not enabled for an opened file")
        IO.File.Delete(path)
        Answer("OK")
        Form1.CurrentFileDirectoryToolStripMenuItem.PerformClick()
        Check(Prompted("File no longer exists", "The loaded file no longer exists"), "no message for a file gone")
        ' The current folder moves to the "start" folder made by Start, so Key Backups is expected
        ' to appear there. Finally moves it back to Work.
        IO.Directory.SetCurrentDirectory(IO.Path.Combine(Work, "start"))
        Try
            Form1.ViewKeyDirectoryToolStripMenuItem.PerformClick()
            Check(IO.Directory.Exists(IO.Path.Combine(Work, "start", "Key Backups")), "Key Backups is not created")
        Finally
            IO.Directory.SetCurrentDirectory(Work)
        End Try
    End Sub

    ''' <summary>
    ''' Drag Enter accepts a file list with Copy and refuses plain text. A dropped file is read
    ''' without the trailing line feed that opening adds, and it sets the recorded path and the
    ''' title.
    ''' </summary>
    Public Sub DragAndDrop()
        Dim path As String = MakeFile("drop.txt", "dropped")
        Dim data As New DataObject(DataFormats.FileDrop, New String() {path})
        Dim enter As New DragEventArgs(data, 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
        Raise(Form1.RichTextBox1, "OnDragEnter", enter)
        Same(DragDropEffects.Copy, enter.Effect, "a file is taken")
        Dim text As New DragEventArgs(New DataObject(DataFormats.Text, "t"), 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
        Raise(Form1.RichTextBox1, "OnDragEnter", text)
        Same(DragDropEffects.None, text.Effect, "text is refused")
        DropFile(Form1.RichTextBox1, path)
        Same("dropped", EditorText(), "dropped file")
        Same(path, Form1.filepath.Text, "recorded path")
        Check(Form1.Text.StartsWith("JotPad v1.5 - ") AndAlso Form1.Text.EndsWith("drop.txt"), "title " & Form1.Text)
        Type(" unsaved")
        Answer("Cancel")
        DropFile(Form1.RichTextBox1, path)
        Check(EditorText().Contains(" unsaved"), "Cancel keeps the document")
        ' Yes saves the edited text to the recorded path before the same file is dropped again.
        Answer("Yes")
        DropFile(Form1.RichTextBox1, path)
        Check(IO.File.ReadAllText(path).Contains(" unsaved"), "Yes saves first")
        Type(" again")
        Dim folder As String = IO.Path.Combine(Work, "drop-folder")
        IO.Directory.CreateDirectory(folder)
        ' No, then OK to a message: a dropped folder leaves the unsaved text and the recorded path
        ' as they were.
        Answer("No", "OK")
        DropFile(Form1.RichTextBox1, folder)
        Check(EditorText().Contains(" again") AndAlso Form1.filepath.Text = path, "a folder dropped on unsaved text")
        IO.File.Delete(path)
        ' The recorded file is gone, so Yes here must keep the edited text rather than load the
        ' dropped file.
        Answer("Yes")
        DropFile(Form1.RichTextBox1, MakeFile("drop2.txt", "other"))
        Check(EditorText().Contains(" again"), "Yes for a file gone from disk drops the text")
        ' The menu item toggles AllowDrop and its own check mark together.
        Form1.AllowDragDropToolStripMenuItem.PerformClick()
        Check(Not Form1.RichTextBox1.AllowDrop AndAlso Not Form1.AllowDragDropToolStripMenuItem.Checked, "Allow Drag Drop does not turn off")
        Form1.AllowDragDropToolStripMenuItem.PerformClick()
        Check(Form1.RichTextBox1.AllowDrop, "Allow Drag Drop does not turn on")
    End Sub

    ''' <summary>
    ''' With RUnencrypted checked and Yes answered, encrypting removes the original and writes
    ''' plain_txt.encrypted, where the extension's dot becomes an underscore. It also shows a
    ''' completion message and writes Key1.txt holding the password. Decrypting that file rebuilds
    ''' the same bytes under the original name.
    ''' </summary>
    Public Sub PasswordEncryptAndDecrypt()
        ' The content is 12 + 5000 = 5012 UTF-8 bytes, compared byte for byte after decrypting.
        Dim bytes As Byte() = System.Text.Encoding.UTF8.GetBytes("secret text " & New String("x"c, 5000))
        Dim path As String = IO.Path.Combine(Work, "plain.txt")
        IO.File.WriteAllBytes(path, bytes)
        OpenFile(path)
        Form1.PasswordEncryptDecryptToolStripMenuItem.PerformClick()
        ' The main window is disabled while the encryption form is open and enabled again once the
        ' encryption ends.
        Check(Not Form1.Enabled, "the main window stays enabled")
        FormEncryption.txtPassEncrypt.Text = "pass word"
        FormEncryption.txtPassEncryptConfirm.Text = "pass word"
        FormEncryption.RUnencrypted.Checked = True
        Answer("Yes", "OK", "OK")
        FormEncryption.BtnEncrypt.PerformClick()
        Dim encrypted As String = IO.Path.Combine(Work, "plain_txt.encrypted")
        Check(IO.File.Exists(encrypted), "no encrypted file")
        Check(Not IO.File.Exists(path), "the original is not removed")
        Check(Prompted("Confirmed", "Encryption Complete"), "no completion message")
        Check(IO.File.ReadAllText(IO.Path.Combine(Work, "Key Backups", "Key1.txt")).Contains("Your Key: pass word"), "no key backup")
        Check(Form1.Enabled, "the main window stays disabled")

        Form1.PasswordEncryptDecryptToolStripMenuItem.PerformClick()
        FormEncryption.TabControl1.SelectedTab = FormEncryption.DecryptTab
        Answer("file:" & encrypted)
        FormEncryption.OpenDecrypt.PerformClick()
        ' Choosing the .encrypted file fills the destination with the original path, plain.txt.
        Same(path, FormEncryption.txtDestinationDecrypt.Text, "output name")
        FormEncryption.txtPassDecrypt.Text = "pass word"
        Answer("OK")
        FormEncryption.BtnDecrypt.PerformClick()
        Check(IO.File.ReadAllBytes(path).SequenceEqual(bytes), "decrypted bytes differ")
    End Sub

    ''' <summary>
    ''' An empty password brings a "Confirm Password" message and a mismatch brings a warning.
    ''' Answering No then keeps the original and writes no Key2.txt backup.
    ''' </summary>
    Public Sub PasswordEncryptRefusals()
        Dim path As String = MakeFile("refuse.txt", "data")
        OpenFile(path)
        Form1.PasswordEncryptDecryptToolStripMenuItem.PerformClick()
        Answer("OK")
        FormEncryption.BtnEncrypt.PerformClick()
        FormEncryption.txtPassEncrypt.Text = "a"
        FormEncryption.txtPassEncryptConfirm.Text = "b"
        Answer("OK")
        FormEncryption.BtnEncrypt.PerformClick()
        Check(Prompted("Confirm Password") AndAlso Prompted("Warning", "did not match"), "empty or mismatched password not refused")
        FormEncryption.txtPassEncryptConfirm.Text = "a"
        Answer("No", "OK")
        FormEncryption.BtnEncrypt.PerformClick()
        Dim encrypted As String = IO.Path.Combine(Work, "refuse_txt.encrypted")
        Check(IO.File.Exists(encrypted) AndAlso IO.File.Exists(path), "No: encrypted without removing the original")
        Check(Not IO.File.Exists(IO.Path.Combine(Work, "Key Backups", "Key2.txt")), "No writes a key backup")
        Form1.PasswordEncryptDecryptToolStripMenuItem.PerformClick()
        FormEncryption.txtPassEncrypt.Text = "a"
        FormEncryption.txtPassEncryptConfirm.Text = "a"
        FormEncryption.RUnencrypted.Checked = True
        ' Two Nos, one of them declining to overwrite the existing encrypted file. The original
        ' must stay.
        Answer("No", "No")
        FormEncryption.BtnEncrypt.PerformClick()
        Check(IO.File.Exists(path), "No to overwriting the encrypted file removes the original")

        Form1.PasswordEncryptDecryptToolStripMenuItem.PerformClick()
        FormEncryption.TabControl1.SelectedTab = FormEncryption.DecryptTab
        Answer("file:" & encrypted)
        FormEncryption.OpenDecrypt.PerformClick()
        FormEncryption.REncrypted.Checked = True
        FormEncryption.TabControl1.SelectedTab = FormEncryption.EncryptTab
        FormEncryption.txtPassEncrypt.Text = "a"
        FormEncryption.txtPassEncryptConfirm.Text = "a"
        ' The encrypted output is held open with no sharing, so writing it fails. The test expects
        ' an "Invalid File" message and expects the file at path to survive.
        Using hold As New IO.FileStream(encrypted, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None)
            Answer("No", "Yes", "OK")
            FormEncryption.BtnEncrypt.PerformClick()
        End Using
        Check(Prompted("Invalid File") AndAlso IO.File.Exists(path), "a failed encryption removes the file chosen to decrypt to")
        ' Without the lock the same encryption goes through, and the .encrypted file remains.
        Answer("No", "OK")
        FormEncryption.BtnEncrypt.PerformClick()
        Check(IO.File.Exists(encrypted), "an encryption removes the file chosen to decrypt")
        ' The file is deleted so the decrypt steps below can check that no output file is left.
        IO.File.Delete(path)

        Form1.PasswordEncryptDecryptToolStripMenuItem.PerformClick()
        FormEncryption.TabControl1.SelectedTab = FormEncryption.DecryptTab
        ' Decrypt with no file chosen must refuse with a message.
        Answer("OK")
        FormEncryption.BtnDecrypt.PerformClick()
        Check(Prompted("Confirm Password", "not specified a file"), "decrypt without a file")
        Answer("file:" & encrypted)
        FormEncryption.OpenDecrypt.PerformClick()
        FormEncryption.txtPassDecrypt.Text = "wrong"
        Answer("OK")
        FormEncryption.BtnDecrypt.PerformClick()
        Check(Prompted("Invalid Password"), "a wrong password is not reported")
        Check(Not IO.File.Exists(path), "a wrong password leaves an output file")
        ' A dropped name that is no encrypted file must be refused as not matching the format.
        DropFile(FormEncryption.FiletoDecrypt, IO.Path.Combine(IO.Path.GetTempPath(), "a.txt"))
        FormEncryption.txtPassDecrypt.Text = "a"
        Answer("OK")
        FormEncryption.BtnDecrypt.PerformClick()
        Check(Prompted("Invalid File", "does not match the valid file format"), "a dropped file with a short name that is no encrypted file")
    End Sub

    ''' <summary>
    ''' The check comes straight after assigning filepath.Text, so the item's state must follow that
    ''' label and not only the last open.
    ''' </summary>
    Public Sub SimpleEncryptNeedsAFileOnDisk()
        Check(Not Form1.SimpleEncryptToolStripMenuItem.Enabled AndAlso Not Form1.SimpleDecryptToolStripMenuItem.Enabled, "enabled with no file")
        OpenFile(MakeFile("simple.txt", "s"))
        Check(Form1.SimpleEncryptToolStripMenuItem.Enabled AndAlso Form1.SimpleDecryptToolStripMenuItem.Enabled, "not enabled for a file on disk")
        Form1.filepath.Text = IO.Path.Combine(Work, "missing.txt")
        Check(Not Form1.SimpleEncryptToolStripMenuItem.Enabled, "enabled for a file not on disk")
    End Sub

    ''' <summary>
    ''' Four answers: Yes and a cancelled Save As for HTML, then the same pair for CSS. In both
    ''' cases the draft stays.
    ''' </summary>
    Public Sub Templates()
        Type("draft")
        Answer("Cancel")
        Form1.HTMLToolStripMenuItem.PerformClick()
        Same("draft", EditorText(), "Cancel keeps the text")
        Answer("Yes", "Cancel", "Yes", "Cancel")
        Form1.HTMLToolStripMenuItem.PerformClick()
        Form1.CSSToolStripMenuItem.PerformClick()
        Same("draft", EditorText(), "Yes and a cancelled Save As keep the text")
        Answer("No")
        Form1.HTMLToolStripMenuItem.PerformClick()
        Check(EditorText().StartsWith("<!DOCTYPE html") AndAlso EditorText().EndsWith("</html>"), "HTML template")
        ' Disabling Save and dropping "*" from the title mark the HTML template as clean, so CSS
        ' loads without a prompt.
        Form1.SaveToolStripMenuItem.Enabled = False
        Form1.Text = Form1.Text.Replace("*", "")
        Form1.CSSToolStripMenuItem.PerformClick()
        Check(EditorText().StartsWith("a:link") AndAlso EditorText().Contains("div#footer {"), "CSS template")
        ' A template is untitled, so the path label keeps its "filepath" text.
        Same("filepath", Form1.filepath.Text, "the template is untitled")
    End Sub

    Public Sub ConfigSaveAndLoad()
        Dim config As String = IO.Path.Combine(Work, "Config.ini")
        ' RGB 1, 2, 3 is written as "#010203". The file is then edited to "#0A0B0C", which must
        ' load as 10, 11, 12, along with tab width 3, Word Wrap off and font size 14.
        Form1.RichTextBox1.BackColor = Color.FromArgb(1, 2, 3)
        FormTabs.TabSpaceSelectNum.Value = 7
        Form1.WordWrapToolStripMenuItem.PerformClick()
        Answer("OK")
        Form1.SaveCurrentConfigToolStripMenuItem.PerformClick()
        Dim text As String = IO.File.ReadAllText(config)
        Check(text.Contains("[Editor Background Color] value=""#010203""") AndAlso text.Contains("[Tab Spacing Size] value=""7""") AndAlso text.Contains("[Word Wrap] value=""True"""), "Save Current Config")
        text = text.Replace("#010203", "#0A0B0C").Replace("value=""7""", "value=""3""").Replace("[Word Wrap] value=""True""", "[Word Wrap] value=""False""")
        ' The regular expression replaces whatever font size was saved with 14.
        IO.File.WriteAllText(config, System.Text.RegularExpressions.Regex.Replace(text, "\[Font Size\] value=""[^""]*""", "[Font Size] value=""14"""))
        Answer("OK")
        Form1.LoadConfigToolStripMenuItem.PerformClick()
        Same(Color.FromArgb(10, 11, 12).ToArgb(), Form1.RichTextBox1.BackColor.ToArgb(), "background")
        Same(3D, FormTabs.TabSpaceSelectNum.Value, "tab width")
        Check(Not Form1.WordWrapToolStripMenuItem.Checked AndAlso Not Form1.RichTextBox1.WordWrap, "word wrap")
        Same(14.0F, Form1.RichTextBox1.Font.SizeInPoints, "font size")
        Check(Prompted("Configuration", "loaded successfully"), "no message")
        ' Tab width 4 and the default file are restored for later tests, which expect the defaults
        ' that Start checks.
        FormTabs.TabSpaceSelectNum.Value = 4
        Functions.SaveDefaultConfig()
    End Sub

    Public Sub ConfigLoadStopsAtABadValue()
        Dim config As String = IO.Path.Combine(Work, "Config.ini")
        Dim saved As String = IO.File.ReadAllText(config)
        Try
            ' The second line has a non-numeric tab width. The setting before it must be applied
            ' and one message must report the bad value, while the Word Wrap line after it must
            ' not be applied.
            IO.File.WriteAllText(config, "[Always On Top] value=""True""" & vbLf & "[Tab Spacing Size] value=""abc""" & vbLf & "[Word Wrap] value=""True""" & vbLf & "[Unknown] value=""1""")
            Answer("OK")
            Functions.LoadDefaultConfig()
            Check(Form1.TopMost, "a setting before the bad value is not applied")
            Check(Prompts.Count = 1, "the bad value is not reported")
            Check(Not Form1.WordWrapToolStripMenuItem.Checked, "reading goes on after a bad value")
        Finally
            ' The saved file is put back and loaded again even when a check fails.
            IO.File.WriteAllText(config, saved)
            Functions.LoadDefaultConfig()
        End Try
    End Sub

    Public Sub ConfigViewAndReset()
        Answer("No")
        Form1.ViewConfigToolStripMenuItem.PerformClick()
        Same("", EditorText(), "No shows nothing")
        Answer("Yes")
        Form1.ViewConfigToolStripMenuItem.PerformClick()
        ' Yes puts the configuration text in the editor, starting with its header, with no
        ' carriage returns and without marking the document unsaved.
        Check(EditorText().StartsWith("JotPad v1.5 Application Configuration/Settings:") AndAlso Not Form1.RichTextBox1.Text.Contains(vbCr), "View Config")
        Check(Not Form1.Text.Contains("*"), "View Config leaves the document clean")
        Dim config As String = IO.Path.Combine(Work, "Config.ini")
        Answer("No")
        Form1.ResetAllConfigToolStripMenuItem.PerformClick()
        Check(IO.File.Exists(config), "No deletes the configuration")
        ' With the file deleted, Yes to a reset must report that it is not found.
        ' SaveDefaultConfig then writes a new one.
        IO.File.Delete(config)
        Answer("Yes", "OK")
        Form1.ResetAllConfigToolStripMenuItem.PerformClick()
        Check(Prompted("File not found"), "a missing configuration is not reported")
        Functions.SaveDefaultConfig()
    End Sub

End Module
