''' <summary>Closing the program, run last: each close ends the default Form1 instance.</summary>
Public Module CloseTests

    ''' <summary>
    ''' Reset with Yes must close the window, start the program again in the Work folder and delete
    ''' Config.ini. The test expects the restarted program to write its working folder to the file
    ''' named by JOTPAD_TEST_RESTART.
    ''' </summary>
    Public Sub ResetAllConfigRestarts()
        Dim config As String = IO.Path.Combine(Work, "Config.ini")
        Dim marker As String = IO.Path.Combine(Work, "restarted")
        ' Form1 is the default instance, which is replaced once it is disposed, so the closed
        ' window is held here in order to test it.
        Dim window As Form1 = Form1
        Environment.SetEnvironmentVariable("JOTPAD_TEST_RESTART", marker)
        Try
            Answer("Yes", "OK")
            window.ResetAllConfigToolStripMenuItem.PerformClick()
        Finally
            ' The variable is cleared in Finally so that no later start writes the marker, even
            ' when the click throws.
            Environment.SetEnvironmentVariable("JOTPAD_TEST_RESTART", Nothing)
        End Try
        Check(Prompted("Configuration Reset", "will now restart"), "no message")
        Check(window.IsDisposed, "the window stays")
        Check(WaitFor(Function() IO.File.Exists(marker), 20000), "the program is not started again")
        Same(Work, IO.File.ReadAllText(marker), "started in another folder")
        Check(Not IO.File.Exists(config), "the configuration is not deleted")
        Fresh()
        Check(IO.File.Exists(config), "the next start writes the defaults")
    End Sub

    ''' <summary>
    ''' There are five prompts in all: Cancel, then Yes with its cancelled Save As, then Yes, then
    ''' No. The clean document closes without asking.
    ''' </summary>
    Public Sub CloseWithAndWithoutUnsavedText()
        Type("keep me")
        Answer("Cancel")
        Form1.Close()
        Check(Form1.Visible AndAlso EditorText() = "keep me", "Cancel closes the window")
        Check(Prompted("Important", "Do you want to save the current document first?"), "no save prompt")
        Answer("Yes", "Cancel")
        Form1.Close()
        Check(Form1.Visible AndAlso EditorText() = "keep me", "a cancelled Save As closes the window")
        Dim path As String = MakeFile("close.txt", "old")
        ' With a recorded path, Yes saves there without a dialog and writes the text with no added
        ' line break.
        Form1.filepath.Text = path
        Dim window As Form1 = Form1
        Answer("Yes")
        window.Close()
        Same("keep me", IO.File.ReadAllText(path), "Yes saves")
        Check(window.IsDisposed, "Yes does not close")
        Fresh()
        Type("discard")
        window = Form1
        Answer("No")
        window.Close()
        Check(window.IsDisposed, "No does not close")
        Fresh()
        window = Form1
        window.Close()
        Check(window.IsDisposed, "a clean document does not close")
        Check(Prompts.Count = 5, "extra prompts")
    End Sub

    Public Sub ExitAndEscape()
        Type("x")
        Answer("Cancel")
        Form1.ExitToolStripMenuItem.PerformClick()
        Check(Form1.Visible, "Cancel exits")
        ' A disabled Save item stands for a clean document here, so Escape closes the window
        ' without a prompt.
        Form1.SaveToolStripMenuItem.Enabled = False
        Dim window As Form1 = Form1
        Raise(window.RichTextBox1, "OnKeyDown", New KeyEventArgs(Keys.Escape))
        Check(window.IsDisposed, "Escape does not close a clean document")
        Fresh()
        window = Form1
        window.ExitToolStripMenuItem.PerformClick()
        Check(window.IsDisposed, "Exit does not close a clean document")
    End Sub

End Module
