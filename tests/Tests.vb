''' <summary>
''' The test runner: runs every test on this one STA thread against the program's default form
''' instances, answers the prompts as a user would, and ends with "N passed, N failed".
''' </summary>
Module Tests
    Private passed As Integer
    Private failed As Integer
    ''' <summary>The answers for the next prompts: a button's text, "file:" or "input:" and the text to give, or a Sub that takes the prompt.</summary>
    Private ReadOnly answers As New Queue(Of Object)
    ''' <summary>Every prompt answered in the current test, as "caption|text".</summary>
    Public ReadOnly Prompts As New List(Of String)
    Private unanswered As Integer
    Public Work As String

    <STAThread()>
    Function Main() As Integer
        If Environment.GetEnvironmentVariable("JOTPAD_TEST_RESTART") IsNot Nothing Then
            ' Started again by Application.Restart (Config > Reset All): only tell the test it came.
            IO.File.WriteAllText(Environment.GetEnvironmentVariable("JOTPAD_TEST_RESTART"), Environment.CurrentDirectory)
            Return 0
        End If
        Work = IO.Path.Combine(IO.Path.GetTempPath(), "jotpad-tests-" & Process.GetCurrentProcess().Id)
        IO.Directory.CreateDirectory(Work)
        IO.Directory.SetCurrentDirectory(Work)
        Dim answerer As New Timer With {.Interval = 50}
        AddHandler answerer.Tick, AddressOf AnswerPrompt
        answerer.Start()
        Form1.Show()
        Application.DoEvents()

        For Each group As Type In {GetType(FileTests), GetType(EditTests), GetType(FindTests), GetType(ViewTests), GetType(CloseTests)}
            For Each test In group.GetMethods(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static).OrderBy(Function(m) m.MetadataToken)
                RunTest(test)
            Next
        Next
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return If(failed = 0, 0, 1)
    End Function

    Private Sub RunTest(ByVal test As Reflection.MethodInfo)
        answers.Clear()
        Prompts.Clear()
        Try
            Fresh()
            test.Invoke(Nothing, Nothing)
            Check(answers.Count = 0, "a prompt did not come for the answer " & String.Join(", ", answers))
            passed += 1
            Console.WriteLine("ok    " & test.DeclaringType.Name & "." & test.Name)
        Catch ex As Exception
            Dim inner As Exception = If(TypeOf ex Is Reflection.TargetInvocationException, ex.InnerException, ex)
            failed += 1
            Console.WriteLine("FAIL  " & test.DeclaringType.Name & "." & test.Name & ": " & inner.Message & " [prompts: " & String.Join(" / ", Prompts) & "]")
        End Try
    End Sub

    ''' <summary>An empty, untitled, clean document in the main window, with no other form open.</summary>
    Public Sub Fresh()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f IsNot Form1 Then f.Close()
        Next
        If Not Form1.Visible Then Form1.Show()
        Form1.Enabled = True
        Form1.SaveToolStripMenuItem.Enabled = False
        Form1.NewToolStripMenuItem1.PerformClick()
        Form1.RichTextBox1.Modified = False
        Form1.RichTextBox1.ClearUndo()
        Application.DoEvents()
    End Sub

    ''' <summary>Queues the answers to the next prompts, in order.</summary>
    Public Sub Answer(ByVal ParamArray given As Object())
        For Each a In given
            answers.Enqueue(a)
        Next
    End Sub

    Private Sub AnswerPrompt(ByVal sender As Object, ByVal e As EventArgs)
        Dim prompt As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If prompt Is Nothing Then Return
        If answers.Count = 0 Then
            ' A prompt that no test expects is recorded and closed after two seconds.
            unanswered += 1
            If unanswered < 40 Then Return
            Prompts.Add("UNEXPECTED " & Describe(prompt))
            prompt.Close()
        Else
            Prompts.Add(Describe(prompt))
            Dim a As Object = answers.Dequeue()
            If TypeOf a Is [Delegate] Then
                DirectCast(a, [Delegate]).DynamicInvoke(prompt)
            ElseIf CStr(a).StartsWith("file:") Then
                prompt.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = CStr(a).Substring(5)
                prompt.AcceptButton.PerformClick()
            ElseIf CStr(a).StartsWith("input:") Then
                prompt.Controls.OfType(Of TextBox)().First().Text = CStr(a).Substring(6)
                Click(prompt, "OK")
            Else
                Click(prompt, CStr(a))
            End If
        End If
        unanswered = 0
    End Sub

    ''' <summary>Clicks the button of a form that shows the given text.</summary>
    Public Sub Click(ByVal form As Control, ByVal text As String)
        For Each c As Control In form.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = text Then
                DirectCast(c, Button).PerformClick()
                Return
            End If
            If c.HasChildren Then Click(c, text)
        Next
    End Sub

    Private Function Describe(ByVal prompt As Form) As String
        Dim field = prompt.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim text As String = If(field Is Nothing, String.Join(" ", prompt.Controls.OfType(Of Label)().Select(Function(l) l.Text)), CStr(field.GetValue(prompt)))
        Return prompt.Text & "|" & text
    End Function

    ''' <summary>True when a prompt with this caption and a text holding the given part was answered.</summary>
    Public Function Prompted(ByVal caption As String, Optional ByVal part As String = "") As Boolean
        Return Prompts.Any(Function(p) p.StartsWith(caption & "|") AndAlso p.Contains(part))
    End Function

    ''' <summary>Lets the forms work (threads that Invoke back, timers) until the condition holds.</summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal ms As Integer = 5000) As Boolean
        Dim until As Date = Now.AddMilliseconds(ms)
        While Not condition() AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Application.DoEvents()
        Return condition()
    End Function

    Public Sub Check(ByVal condition As Boolean, ByVal what As String)
        If Not condition Then Throw New Exception(what)
    End Sub

    Public Sub Same(ByVal expected As Object, ByVal actual As Object, ByVal what As String)
        Check(Object.Equals(expected, actual), what & ": expected <" & CStr(expected) & "> but was <" & CStr(actual) & ">")
    End Sub

    ''' <summary>Types into the editor as a user does: the text goes in at the caret and marks the document changed.</summary>
    Public Sub Type(ByVal text As String)
        Form1.RichTextBox1.Modified = True
        Form1.RichTextBox1.SelectedText = text
    End Sub

    ''' <summary>Writes a file in the work folder and returns its path.</summary>
    Public Function MakeFile(ByVal name As String, ByVal text As String) As String
        Dim path As String = IO.Path.Combine(Work, name)
        IO.File.WriteAllText(path, text)
        Return path
    End Function

    ''' <summary>Opens a file through File > Open, as a user picks it in the dialog.</summary>
    Public Sub OpenFile(ByVal path As String)
        Answer("file:" & path)
        Form1.OpenToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>Raises an event of a control as Windows Forms does, through its protected On... method.</summary>
    Public Sub Raise(ByVal target As Object, ByVal method As String, ByVal args As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    ''' <summary>Drops a file, as the file manager hands its path, onto a control.</summary>
    Public Sub DropFile(ByVal target As Control, ByVal path As String)
        Raise(target, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {path}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub

    ''' <summary>Turns the mouse wheel until the caret lies above the view, after putting 200 lines in the editor with the caret at their start unless the text is kept.</summary>
    Public Sub ScrollPastTheCaret(Optional ByVal keepText As Boolean = False)
        If Not keepText Then
            Form1.RichTextBox1.Text = String.Join(vbLf, Enumerable.Range(1, 200).Select(Function(i) "line " & i))
            Form1.RichTextBox1.Select(0, 0)
        End If
        Application.DoEvents()
        For turn As Integer = 1 To 20
            Raise(Form1.RichTextBox1, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 10, 10, -120))
        Next
        Check(Form1.RichTextBox1.GetCharIndexFromPosition(New Point(0, 0)) > Form1.RichTextBox1.SelectionStart, "the wheel does not scroll past the caret")
    End Sub

    ''' <summary>The editor's text with its line breaks as LF.</summary>
    Public Function EditorText() As String
        Return Form1.RichTextBox1.Text.Replace(vbCr, "")
    End Function
End Module
