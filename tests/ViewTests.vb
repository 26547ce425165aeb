''' <summary>The View, Format and Help menus.</summary>
Public Module ViewTests

    Public Sub ViewToggles()
        ' Each toggle is clicked twice so the shared Form1 ends in the state it started in.
        Form1.AlwaysOnTopToolStripMenuItem.PerformClick()
        Check(Form1.TopMost AndAlso Form1.AlwaysOnTopStatusIndicator.Text = "On", "Always On Top on")
        Form1.AlwaysOnTopToolStripMenuItem.PerformClick()
        Check(Not Form1.TopMost AndAlso Form1.AlwaysOnTopStatusIndicator.Text = "Off", "Always On Top off")
        Form1.WordWrapToolStripMenuItem.PerformClick()
        ' Word wrap on hides the line-number status label, and turning it off shows it again.
        Check(Form1.RichTextBox1.WordWrap AndAlso Form1.WordWrapStatusIndicator.Text = "On" AndAlso Not Form1.RTBLine.Visible, "Word Wrap on")
        Form1.WordWrapToolStripMenuItem.PerformClick()
        Check(Not Form1.RichTextBox1.WordWrap AndAlso Form1.WordWrapStatusIndicator.Text = "Off" AndAlso Form1.RTBLine.Visible, "Word Wrap off")
        ' The starting value is read first because the test does not assume it; the check then
        ' expects it inverted.
        Dim margin As Boolean = Form1.ContextMenuStrip1.ShowImageMargin
        Form1.ShowItemMarginToolStripMenuItem.PerformClick()
        Check(Form1.ContextMenuStrip1.ShowImageMargin = Not margin AndAlso Form1.ShowItemMarginToolStripMenuItem.Checked = Not margin, "Show Item Margin")
        Form1.ShowItemMarginToolStripMenuItem.PerformClick()
        Dim auto As Boolean = Form1.RichTextBox1.AutoWordSelection
        Form1.AutoSelectionToolStripMenuItem.PerformClick()
        Check(Form1.RichTextBox1.AutoWordSelection = Not auto AndAlso Form1.AutoSelectionToolStripMenuItem.Checked = Not auto, "Auto Selection")
        Form1.AutoSelectionToolStripMenuItem.PerformClick()
        ' Detect URL is expected to start on, so the first click turns it off.
        Form1.DetectURLToolStripMenuItem.PerformClick()
        Check(Not Form1.RichTextBox1.DetectUrls AndAlso Not Form1.DetectURLToolStripMenuItem.Checked, "Detect URL off")
        Form1.DetectURLToolStripMenuItem.PerformClick()
        Check(Form1.RichTextBox1.DetectUrls, "Detect URL on")
    End Sub

    Public Sub Zoom()
        ' Set directly so that Default Settings has a zoom to put back to 1.
        Form1.RichTextBox1.ZoomFactor = 2.0F
        Form1.DefaultSettingsToolStripMenuItem.PerformClick()
        Same(1.0F, Form1.RichTextBox1.ZoomFactor, "Default Settings")
        Answer("OK")
        Form1.ZoomHelpToolStripMenuItem.PerformClick()
        Check(Prompted("Zoom Help", "Ctrl key"), "Zoom Help")
    End Sub

    ''' <summary>
    ''' The returned Sub is queued with Answer. Tests runs it with the modal color dialog form when
    ''' that prompt appears.
    ''' </summary>
    Private Function PickColor(ByVal red As Integer, ByVal green As Integer, ByVal blue As Integer) As Action(Of Form)
        ' Types into the Red, Green and Blue boxes of the color dialog, as a user does.
        Return Sub(dialog As Form)
                   Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                   ' The dialog form holds its owning dialog in a private field typed
                   ' CommonDialog. The Red, Green and Blue boxes are private fields of ColorDialog
                   ' and are read from that owner.
                   Dim owner As Object = dialog.GetType().GetFields(flags).First(Function(f) f.FieldType Is GetType(CommonDialog)).GetValue(dialog)
                   For Each part In {Tuple.Create("redTextBox", red), Tuple.Create("greenTextBox", green), Tuple.Create("blueTextBox", blue)}
                       Dim box As TextBox = CType(GetType(ColorDialog).GetField(part.Item1, flags).GetValue(owner), TextBox)
                       ' A key press is raised on each box before its text is set, as typing would
                       ' do.
                       Raise(box, "OnKeyPress", New KeyPressEventArgs("0"c))
                       box.Text = CStr(part.Item2)
                   Next
                   Click(dialog, "OK")
               End Sub
    End Function

    Public Sub FontAndColors()
        Answer(Sub(dialog As Form)
                   ' Selects size 20 in the first list box of the font dialog, then confirms with
                   ' OK.
                   Dim sizes As ListBox = dialog.Controls.OfType(Of ListBox)().First()
                   sizes.SelectedIndex = sizes.FindStringExact("20")
                   Click(dialog, "OK")
               End Sub)
        Form1.FontToolStripMenuItem.PerformClick()
        Check(WaitFor(Function() Form1.RichTextBox1.Font.SizeInPoints = 20), "Font")
        ' Each menu item is paired with a function that reads back the color it should change, so
        ' one loop can check all four.
        Dim colored As New Dictionary(Of ToolStripMenuItem, Func(Of Color)) From {
            {Form1.TextToolStripMenuItem, Function() Form1.RichTextBox1.ForeColor},
            {Form1.BackgroundToolStripMenuItem, Function() Form1.RichTextBox1.BackColor},
            {Form1.TopBarToolStripMenuItem, Function() Form1.MenuStrip1.BackColor},
            {Form1.BottomBarToolStripMenuItem, Function() Form1.StatusStrip1.BackColor}}
        Dim red As Integer = 0
        For Each item In colored
            ' Red goes up by 50 per item: 50 for Text, 100 for Background, 150 for the top bar and
            ' 200 for the bottom bar. Each change is then distinct from the one before.
            red += 50
            Answer(PickColor(red, 40, 50))
            item.Key.PerformClick()
            Same(Color.FromArgb(red, 40, 50).ToArgb(), item.Value.Invoke().ToArgb(), item.Key.Text & " color")
        Next
        Answer("Cancel")
        Form1.BackgroundToolStripMenuItem.PerformClick()
        ' 100 is the red that Background got in the loop, and the cancelled dialog must leave it
        ' unchanged.
        Same(Color.FromArgb(100, 40, 50).ToArgb(), Form1.RichTextBox1.BackColor.ToArgb(), "Cancel keeps the color")
        Functions.LoadDefaultConfig()
    End Sub

    Public Sub TabConfigurationAndTheTabKey()
        Answer(Sub(dialog As Form)
                   ' The tab width is set on FormTabs while the dialog is open, then confirmed
                   ' with its "Set Value" button.
                   FormTabs.TabSpaceSelectNum.Value = 6
                   Click(dialog, "Set Value")
               End Sub)
        Form1.TabConfigurationToolStripMenuItem.PerformClick()
        Raise(Form1.RichTextBox1, "OnKeyDown", New KeyEventArgs(Keys.Tab))
        Same(New String(" "c, 6), EditorText(), "Tab inserts the set width")
        Raise(Form1.RichTextBox1, "OnKeyDown", New KeyEventArgs(Keys.Tab Or Keys.Shift))
        ' The text stays at the 6 spaces from the plain Tab.
        Same(6, EditorText().Length, "Shift+Tab is left alone")
        Answer(Sub(dialog As Form) Click(dialog, "Default"))
        Form1.TabConfigurationToolStripMenuItem.PerformClick()
        Same(4D, FormTabs.TabSpaceSelectNum.Value, "Default")
        FormTabs.TabSpaceSelectNum.Value = 0
        Dim key As New KeyEventArgs(Keys.Tab)
        Raise(Form1.RichTextBox1, "OnKeyDown", key)
        ' With width 0 the key is not suppressed, and since only OnKeyDown is raised, nothing is
        ' typed.
        Check(Not key.SuppressKeyPress AndAlso EditorText().Length = 6, "width 0 leaves the Tab key to the editor")
        ' Puts back the default width of 4 for later tests, because FormTabs is shared.
        FormTabs.TabSpaceSelectNum.Value = 4
    End Sub

    Public Sub HelpAndLinks()
        Answer("OK")
        Form1.AboutToolStripMenuItem.PerformClick()
        Check(Prompted("About JotPad v1.5", "Visit: http://www.melsavia.example"), "About")
        Same("J. Doe Homepage", Form1.CreatorHomepageToolStripMenuItem.Text, "Creator Homepage")
        Form1.RichTextBox1.Text = "see www.example.org now"
        ' Selects exactly the 15-character address that follows "see ".
        Form1.RichTextBox1.Select(4, 15)
        ' Raising OnOpening runs the context menu's Opening handler without showing the menu.
        Raise(Form1.ContextMenuStrip1, "OnOpening", New ComponentModel.CancelEventArgs())
        Check(Form1.OpenLinkToolStripMenuItem.Available AndAlso Form1.OpenLinkToolStripMenuItem.Text = "Open www.example.org", "Open Link for an address")
        ' "see" is plain text, so the Open Link item must be hidden.
        Form1.RichTextBox1.Select(0, 3)
        Raise(Form1.ContextMenuStrip1, "OnOpening", New ComponentModel.CancelEventArgs())
        Check(Not Form1.OpenLinkToolStripMenuItem.Available, "Open Link for plain text")
    End Sub

End Module
