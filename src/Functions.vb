''' <summary>
''' Shared helpers for the editor window Form1: saving its text to disk, storing and restoring its
''' look and menu options, reporting the caret position, and replacing the text with starter
''' templates. Saves go to the path shown in Form1.filepath, where the literal text "filepath" marks
''' a document that has no file yet. The template routines reset the path to that marker and save
''' through either WriteTextFile or the Save As menu item. SaveDefaultConfig writes and
''' LoadDefaultConfig reads Config.ini in the process's current working directory, one '[Name]
''' value="..."' line per setting. When the file is missing, LoadDefaultConfig creates it through
''' SaveDefaultConfig, and both pass font size and family through the Form1.fontsize and fonttype
''' labels before the editor font is rebuilt from them.
''' </summary>
Module Functions
    ' Global Developer Info Variables
    Public Creator As String = "J. Doe"
    Public WebsiteName As String = "MelsaVia"
    ''' <summary>
    ''' Printed on the last line of Config.ini after "Visit: ", a line the loader skips because it
    ''' has no "[".
    ''' </summary>
    Public MyWebsiteURL As String = "http://www.melsavia.example"
    Public MyContactURL As String = "http://www.melsavia.example/member.php?action=profile&uid=1"

    ' Global App Info Variables
    Public AppInfo As String = "JotPad v1.5"
    ''' <summary>
    ''' Appended after the © sign in the Config.ini footer line.
    ''' </summary>
    Public AppDate As String = "2011"

    ' StringForTextFile is the text data to write to the text file during SaveFileDialog1 or just plain save (without SaveFileDialog1)
    Private StringForTextFile As String = ""

    ''' <summary>
    ''' Writes the editor text to the path held in the filepath label, not to the dialog's FileName,
    ''' so callers must set filepath.Text first. Returns True when the text was written.
    ''' </summary>
    Public Function WriteTextFile() As Boolean
        ' The editor text is captured before any file work, so what gets written is the text as it
        ' stood when the method was called.
        StringForTextFile = Form1.RichTextBox1.Text
        ' The existing file is deleted before writing; if the delete throws, the method returns
        ' False and nothing is written.
        If IO.File.Exists(Form1.filepath.Text) Then
            Try
                My.Computer.FileSystem.DeleteFile(Form1.filepath.Text)
            Catch ex As Exception
                ' ex.ToString puts the exception type, message and stack trace into the dialog,
                ' not just the message.
                MessageBox.Show("Unable to replace the file. File may have been currupted or is attributed to prevent being modified. " & ex.ToString, "   Save Failure           ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
        End If
        Try
            ' StreamWriter(path) creates the file or truncates it and writes UTF-8 by default;
            ' Close flushes the buffered text before True is returned.
            Dim x As System.IO.TextWriter = New System.IO.StreamWriter(Form1.filepath.Text)
            x.Write(StringForTextFile)
            x.Close()
            Return True
        Catch ex As Exception
            MessageBox.Show("Unable to write the file. " & ex.ToString, "   File wasn't written          ", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, 0)
            Return False
        End Try
    End Function

    ' Config Save
    Public Sub SaveDefaultConfig()
        Dim myColorRTB As String = Nothing
        Dim myColorForeRTB As String = Nothing  ' Foreground text color
        Dim myColorMenu As String = Nothing
        Dim myColorStatus As String = Nothing
        Dim myFont As String = Nothing
        ' A Single set to Nothing starts at 0; it is always overwritten from the editor font
        ' before it is written out.
        Dim mySize As Single = Nothing
        Dim myTab As String = Nothing
        Dim myDragDrop As String = Nothing
        Dim myAutoWordSelect As String = Nothing
        Dim myAlwaysOnTop As String = Nothing
        Dim myWordWrap As String = Nothing
        Dim myContextMargin As String = Nothing
        Dim myDetectURL As String = Nothing

        ' The writer opens before any value is read, so an existing Config.ini is truncated at
        ' once; the path uses the current working directory, the same one LoadDefaultConfig reads
        ' from.
        Dim sw As New IO.StreamWriter(System.IO.Directory.GetCurrentDirectory & "\Config.ini")

        ' ToHtml gives a colour name for named colours and "#RRGGBB" otherwise;
        ' ColorTranslator.FromHtml in LoadDefaultConfig accepts both forms.
        myColorRTB = ColorTranslator.ToHtml(Form1.RichTextBox1.BackColor)    'Editor Background Color
        myColorForeRTB = ColorTranslator.ToHtml(Form1.RichTextBox1.ForeColor)    'Editor Text Color
        myColorMenu = ColorTranslator.ToHtml(Form1.MenuStrip1.BackColor)     'Top Menu Color
        myColorStatus = ColorTranslator.ToHtml(Form1.StatusStrip1.BackColor)    'Bottom StatusStrip1 Color

        myFont = Form1.RichTextBox1.Font.Name
        ' SizeInPoints is turned into text with the current culture and back into a Single, so a
        ' 9.75-point font is later written as "9.75" (or "9,75" under a comma-decimal culture),
        ' the same form the loader's CType expects on that machine.
        Dim strSize As String = Form1.RichTextBox1.Font.SizeInPoints ' Font Size
        mySize = CType(strSize, Single)

        ' Only tab widths 2 through 9 are kept as they are; any other value, for example 1 or 12,
        ' is saved as "4".
        Select Case FormTabs.TabSpaceSelectNum.Value
            Case Is = 2
                myTab = "2"
            Case Is = 3
                myTab = "3"
            Case Is = 4
                myTab = "4"
            Case Is = 5
                myTab = "5"
            Case Is = 6
                myTab = "6"
            Case Is = 7
                myTab = "7"
            Case Is = 8
                myTab = "8"
            Case Is = 9
                myTab = "9"
            Case Else
                myTab = "4"
        End Select

        ' Each menu check is stored as the text "True" or "False", which the loader turns back
        ' into a Boolean with CType.
        If Form1.AllowDragDropToolStripMenuItem.Checked = True Then
            myDragDrop = "True"
        Else
            myDragDrop = "False"
        End If

        If Form1.AutoSelectionToolStripMenuItem.Checked = True Then
            myAutoWordSelect = "True"
        Else
            myAutoWordSelect = "False"
        End If

        If Form1.AlwaysOnTopToolStripMenuItem.Checked = True Then
            myAlwaysOnTop = "True"
        Else
            myAlwaysOnTop = "False"
        End If

        If Form1.WordWrapToolStripMenuItem.Checked = True Then
            myWordWrap = "True"
        Else
            myWordWrap = "False"
        End If

        If Form1.ShowItemMarginToolStripMenuItem.Checked = True Then
            myContextMargin = "True"
        Else
            myContextMargin = "False"
        End If

        ' The ElseIf covers the only other Boolean state, so myDetectURL is always assigned before
        ' it is written.
        If Form1.DetectURLToolStripMenuItem.Checked = True Then
            myDetectURL = "True"
        ElseIf Form1.DetectURLToolStripMenuItem.Checked = False Then
            myDetectURL = "False"
        End If

        ' Only the setting lines below contain both "[" and a double quote, which is the test
        ' LoadDefaultConfig uses to pick them out; the header and help lines have no "[" and are
        ' skipped when loading.
        sw.WriteLine(AppInfo & " Application Configuration/Settings:")
        sw.WriteLine("Imortant: This configuration file must be kept in the same directory as the application itself, otherwise it will not recognize the configuration file to load from")
        sw.WriteLine("")
        ' For a white editor background this line comes out as: [Editor Background Color]
        ' value="White". The loader keeps the text between the brackets as the name and the text
        ' after value= with its quotes stripped as the value.
        sw.WriteLine("[Editor Text Color] value=""" & myColorForeRTB & """")
        sw.WriteLine("[Editor Background Color] value=""" & myColorRTB & """")
        sw.WriteLine("[Top Menu Color] value=""" & myColorMenu & """")
        sw.WriteLine("[Bottom Status Menu Color] value=""" & myColorStatus & """")
        ' mySize is joined into the line with the current culture's number format, matching how
        ' the loader converts it back.
        sw.WriteLine("[Font Size] value=""" & mySize & """")
        sw.WriteLine("[Font Type] value=""" & myFont & """")
        sw.WriteLine("[Tab Spacing Size] value=""" & myTab & """")
        sw.WriteLine("[Drag Drop Files] value=""" & myDragDrop & """")
        sw.WriteLine("[Detect URL] value=""" & myDetectURL & """")
        sw.WriteLine("[Auto Word Select] value=""" & myAutoWordSelect & """")
        sw.WriteLine("[Always On Top] value=""" & myAlwaysOnTop & """")
        sw.WriteLine("[Word Wrap] value=""" & myWordWrap & """")
        sw.WriteLine("[Context Menu Sidebar] value=""" & myContextMargin & """")
        sw.WriteLine("")
        sw.WriteLine("-------------------------------------------------------------------")
        sw.WriteLine("Modifying The Configuration:")
        sw.WriteLine("To modify the settings for this application manually, you have to edit the value in between the quotations after ""value=""")
        sw.WriteLine("")
        sw.WriteLine("Please note that values containing numbers may only have number values, and values with True or False may only have those values set.")
        sw.WriteLine("If you are not familiar with customizing the application manually you can make your changes within the program and Save the settings to this file through the menubar instead.")
        sw.WriteLine("-------------------------------------------------------------------")
        sw.WriteLine("")
        sw.WriteLine("Important: If you delete this file all of your settings for this application will not be saved, and the settings will revert back to the raw program defaults")
        sw.WriteLine("And if you happen to fuck anything up... Well you're screwed :) lol, no actually all you need to do is to delete the configuration file, and when you first start up the application again it will create a new configuration file with all of the application's raw defaults.")
        sw.WriteLine("")
        sw.WriteLine("Created by " & Creator & " ©" & AppDate)
        sw.WriteLine("Visit: " & MyWebsiteURL)
        sw.Close()

        ' The labels are filled here because LoadDefaultConfig builds the editor font from these
        ' two labels, not directly from the file.
        Form1.fontsize.Text = mySize
        Form1.fonttype.Text = myFont

    End Sub

    ' Config Load
    Public Sub LoadDefaultConfig()
        ' Lines are parsed as in this example: [Font Size] value="9.75" gives settingName "Font Size"
        ' and settingValue "9.75".
        If IO.File.Exists(IO.Directory.GetCurrentDirectory & "\Config.ini") = True Then
            Try
                ' Opening the reader sits inside the outer Try, so a file that exists but can't be
                ' read ends in the config-error dialog below.
                Dim sr As New IO.StreamReader(System.IO.Directory.GetCurrentDirectory & "\Config.ini")
                Dim t As String = ""  'Entire Line Text

                Dim settingName As String ' Text between the brackets
                Dim remaining As String  ' Remaining Text in the Line

                Dim searchTab As String
                Dim searchSize As String
                Dim searchDragDrop As String
                Dim searchAutoWordSelect As String
                Dim searchAlwaysOnTop As String
                Dim searchWordWrap As String
                Dim searchContextMargin As String
                Dim searchDetectURL As String

                ' Any exception while reading or parsing a line (a bad colour, a non-numeric size,
                ' a line with "[" but no "]") shows its message and ends the loop, so later lines
                ' are not applied, but the font is still rebuilt from the labels afterwards.
                Try
                    Do Until sr.EndOfStream = True

                        t = sr.ReadLine()
                        ' A line counts as a setting only if it has both "[" and a double quote;
                        ' blank lines, the header and the help text fall through untouched.
                        If t.Contains("[") AndAlso t.Contains("""") Then
                            settingName = t.Remove(0, t.IndexOf("[") + 1)
                            settingName = settingName.Substring(0, settingName.IndexOf("]"))
                            remaining = t.Remove(0, t.IndexOf("value=") + 6)
                            ' Trimming quotes first and then spaces, and then removing any inner
                            ' quotes, turns the text after value= into the bare value, e.g.
                            ' "#FFFFFF" with its quotes gives #FFFFFF.
                            remaining = remaining.Trim(""""c).Trim()
                            Dim settingValue As String = remaining.Replace("""", "")

                            ' Names are matched exactly against the labels SaveDefaultConfig
                            ' writes; a misspelled or differently cased name is only reported to
                            ' the debug output and otherwise ignored.
                            Select Case settingName

                                Case "Editor Text Color"
                                    Form1.RichTextBox1.ForeColor = ColorTranslator.FromHtml(settingValue)

                                Case "Editor Background Color"
                                    Form1.RichTextBox1.BackColor = ColorTranslator.FromHtml(settingValue)

                                Case "Top Menu Color"
                                    Form1.MenuStrip1.BackColor = ColorTranslator.FromHtml(settingValue)

                                Case "Bottom Status Menu Color"
                                    Form1.StatusStrip1.BackColor = ColorTranslator.FromHtml(settingValue)

                                Case "Font Size"
                                    ' Converting to Single makes a non-numeric size throw here,
                                    ' which ends the loop; the number is then stored back as text
                                    ' in the fontsize label.
                                    searchSize = CType(settingValue, Single)
                                    Form1.fontsize.Text = searchSize

                                Case "Font Type"
                                    Form1.fonttype.Text = settingValue

                                Case "Tab Spacing Size"
                                    ' A NumericUpDown throws when given a value outside its
                                    ' Minimum and Maximum, so an out-of-range tab width ends the
                                    ' loop at this line.
                                    searchTab = CType(settingValue, Integer)
                                    FormTabs.TabSpaceSelectNum.Value = searchTab

                                Case "Drag Drop Files"
                                    ' For this setting only the menu item's check is restored,
                                    ' whereas Auto Word Select, Always On Top and Word Wrap also
                                    ' set the matching editor or form property.
                                    searchDragDrop = CType(settingValue, Boolean)
                                    Form1.AllowDragDropToolStripMenuItem.Checked = searchDragDrop

                                Case "Auto Word Select"
                                    searchAutoWordSelect = CType(settingValue, Boolean)
                                    Form1.RichTextBox1.AutoWordSelection = searchAutoWordSelect
                                    Form1.AutoSelectionToolStripMenuItem.Checked = searchAutoWordSelect 'Load into the menu check

                                Case "Always On Top"
                                    searchAlwaysOnTop = CType(settingValue, Boolean)
                                    Form1.TopMost = searchAlwaysOnTop
                                    Form1.AlwaysOnTopToolStripMenuItem.Checked = searchAlwaysOnTop

                                Case "Word Wrap"
                                    searchWordWrap = CType(settingValue, Boolean)
                                    Form1.RichTextBox1.WordWrap = searchWordWrap
                                    Form1.WordWrapToolStripMenuItem.Checked = searchWordWrap

                                Case "Context Menu Sidebar"
                                    searchContextMargin = CType(settingValue, Boolean)
                                    Form1.ShowItemMarginToolStripMenuItem.Checked = searchContextMargin

                                Case "Detect URL"
                                    searchDetectURL = CType(settingValue, Boolean)
                                    Form1.DetectURLToolStripMenuItem.Checked = searchDetectURL

                                Case Else
                                    Debug.WriteLine("Setting not found: " & settingName & " with the value '" & settingValue & "'")

                            End Select

                        End If

                    Loop
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try

                'Set The Font Type and Size Here
                Dim size As Single = CType(Form1.fontsize.Text, Single)
                Dim myFontF As String = Form1.fonttype.Text
                ' The font is built after the whole file has been read, so the Font Size and Font
                ' Type lines may appear in any order or position; if either is absent, the label
                ' keeps the text it already had.
                Dim ff As New Font(myFontF, size, GraphicsUnit.Point)
                Form1.RichTextBox1.Font = ff

                'Close The File
                sr.Close()

            Catch xx As Exception
                ' Reached when the file can't be opened or the font can't be built; the program
                ' opens the folder that holds Config.ini in Explorer and exits whatever button is
                ' pressed.
                MessageBox.Show("There was an issue in loading your configuration file. You may have corrupt settings. This problem may be fixed by deleting config.ini and restarting the application", "Config Error", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                ' The folder opened is the current working directory, where Config.ini is read and
                ' written.
                System.Diagnostics.Process.Start("Explorer.exe", IO.Directory.GetCurrentDirectory)
                Application.Exit()
            End Try

        Else   'IO.File.Exists = False
            ' When the file is missing, the controls' current values are written out as the
            ' defaults. SaveDefaultConfig either creates Config.ini or throws, so the call below
            ' finds the file and recurses only once.
            SaveDefaultConfig()
            LoadDefaultConfig()
        End If

    End Sub

    Public Sub LineStatusInfo()
        Dim rtb As RichTextBox = Form1.RichTextBox1
        Dim col, line, index, linestart As Integer

        ' The character at the top-left corner of the client area is the first visible one, so the
        ' position figures below are counted from the top of the visible text, not from the start
        ' of the document.
        index = rtb.GetCharIndexFromPosition(New Point(0, 0))
        line = Form1.RichTextBox1.GetLineFromCharIndex(index)
        ' col counts characters from that first visible character up to the end of the selection
        ' (the caret when nothing is selected).
        col = Form1.RichTextBox1.SelectionStart + Form1.RichTextBox1.SelectedText.Length - index

        Dim before As String = Form1.RichTextBox1.Text.Substring(index, col)

        ' Splitting on line feeds gives one more piece than there are line breaks before the
        ' caret, which turns the zero-based top line into a one-based caret line.
        linestart = before.Split(New Char() {ControlChars.Lf}).Length

        Form1.RTBLine.Text = " " & (line + linestart)
        Form1.RTBColumn.Text = " " & (col - before.LastIndexOf(vbLf))

        ' TextLength counts every character, including line breaks.
        Form1.LengthStatusLabel.Text = " " & Form1.RichTextBox1.TextLength
    End Sub

    ''' <summary>
    ''' A "*" in the window title marks unsaved changes. Yes saves, No discards and Cancel leaves
    ''' the document untouched, as does Yes when the save is cancelled or fails.
    ''' </summary>
    Public Sub HTMLTemplate()
        ' HTML Template
        If Form1.Text.Contains("*") Then
            Dim selection As MsgBoxResult = MessageBox.Show("Do you want to save the current document first?", "Important", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If selection = MsgBoxResult.Yes Then
                ' The literal "filepath" means the document has no file yet, so the save goes
                ' through Save As. Save still being enabled after the click is taken as a
                ' cancelled or failed save, and the template is not inserted.
                If Form1.filepath.Text = "filepath" Then
                    Form1.SaveAsToolStripMenuItem.PerformClick()
                    If Form1.SaveToolStripMenuItem.Enabled Then Exit Sub
                Else
                    If IO.File.Exists(Form1.filepath.Text) Then
                        ' WriteTextFile writes to the path in the filepath label, which this
                        ' branch has just confirmed still exists.
                        If Not WriteTextFile() Then Exit Sub
                    Else
                        ' File doesn't exist, do a SaveAs instead
                        Form1.SaveAsToolStripMenuItem.PerformClick()
                        If Form1.SaveToolStripMenuItem.Enabled Then Exit Sub
                    End If
                End If
                ' These three lines mark the document as saved. Answering No skips them and goes
                ' straight on to replace the unsaved text.
                Form1.SaveToolStripMenuItem.Enabled = False
                Form1.Text = Form1.Text.Replace("*", "")
                Form1.ReloadOriginalToolStripMenuItem.Enabled = False
            ElseIf selection = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If
        ' The template replaces the whole editor text rather than inserting at the caret.
        Form1.RichTextBox1.Text = "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & ControlChars.NewLine & _
        "<html lang=""en-US"" xml:lang=""en-US"" xmlns=""http://www.w3.org/1999/xhtml"">" & ControlChars.NewLine & _
        "   <head>" & ControlChars.NewLine & _
        "       <meta name=""keyword"" content=""Keywords, Keywords, Keywords"" />" & ControlChars.NewLine & _
        "       <meta name=""description"" content=""Brief Description of Web Page Here."" />" & ControlChars.NewLine & _
        "       <meta name=""robots"" content=""all"" />" & ControlChars.NewLine & _
        "       <meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />" & ControlChars.NewLine & _
        "       <title>Title Goes Here</title>" & ControlChars.NewLine & _
        "       <link rel=""shortcut icon"" href=""favicon.ico"">" & ControlChars.NewLine & _
        "       <link href=""style.css"" rel=""stylesheet"" type=""text/css""/>" & ControlChars.NewLine & _
        "   </head>" & ControlChars.NewLine & _
        "<body>" & ControlChars.NewLine & ControlChars.NewLine & _
        "   <div id=""header"">" & ControlChars.NewLine & _
        "       <div id=""logo"">" & ControlChars.NewLine & _
        "       </div>" & ControlChars.NewLine & _
        "   </div>" & ControlChars.NewLine & ControlChars.NewLine & _
        "   <div id=""content"">" & ControlChars.NewLine & _
        "   </div>" & ControlChars.NewLine & ControlChars.NewLine & _
        "   <div id=""footer"">" & ControlChars.NewLine & _
        "   </div>" & ControlChars.NewLine & ControlChars.NewLine & _
        "</body>" & ControlChars.NewLine & _
        "</html>"
        ' Resetting the path to the marker makes the next save go through Save As instead of
        ' overwriting the file the previous document came from.
        Form1.filepath.Text = "filepath"
    End Sub

    ''' <summary>
    ''' The save prompt follows the same steps as HTMLTemplate; only the text put into the editor
    ''' differs.
    ''' </summary>
    Public Sub CSSTemplate()
        ' CSS Template
        If Form1.Text.Contains("*") Then
            Dim selection As MsgBoxResult = MessageBox.Show("Do you want to save the current document first?", "Important", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If selection = MsgBoxResult.Yes Then
                If Form1.filepath.Text = "filepath" Then
                    Form1.SaveAsToolStripMenuItem.PerformClick()
                    ' As in HTMLTemplate, Save still being enabled after Save As means that save
                    ' did not finish, so the current text is kept.
                    If Form1.SaveToolStripMenuItem.Enabled Then Exit Sub
                Else
                    If IO.File.Exists(Form1.filepath.Text) Then
                        ' A False result means the write failed and the user has already been
                        ' shown why, so the current text is left in place.
                        If Not WriteTextFile() Then Exit Sub
                    Else
                        ' File doesn't exist, do a SaveAs instead
                        Form1.SaveAsToolStripMenuItem.PerformClick()
                        If Form1.SaveToolStripMenuItem.Enabled Then Exit Sub
                    End If
                End If
                ' The "*" is removed only after one of the save branches above has finished
                ' without exiting.
                Form1.SaveToolStripMenuItem.Enabled = False
                Form1.Text = Form1.Text.Replace("*", "")
                Form1.ReloadOriginalToolStripMenuItem.Enabled = False
            ElseIf selection = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If
        ' The CSS rules target the header, logo, content and footer div ids used by the HTML
        ' template.
        Form1.RichTextBox1.Text = "a:link {color:#0070B5;}    /* Unvisited link */" & ControlChars.NewLine & _
        "a:visited {color:#FFFFFF;} /* Visited link */" & ControlChars.NewLine & _
        "a:hover {color:#00AEFF;}   /* Hover link */" & ControlChars.NewLine & _
        "a:active {color:#FFFFFF;}  /* Selected link */" & ControlChars.NewLine & ControlChars.NewLine & ControlChars.NewLine & _
        "/* For div header */" & ControlChars.NewLine & _
        "div#header {" & ControlChars.NewLine & ControlChars.NewLine & _
        "}" & ControlChars.NewLine & ControlChars.NewLine & _
        "/* For div logo */" & ControlChars.NewLine & _
        "div#logo {" & ControlChars.NewLine & ControlChars.NewLine & _
        "}" & ControlChars.NewLine & ControlChars.NewLine & _
        "/* For div content */" & ControlChars.NewLine & _
        "div#content {" & ControlChars.NewLine & ControlChars.NewLine & _
        "}" & ControlChars.NewLine & ControlChars.NewLine & _
        "/* For div footer */" & ControlChars.NewLine & _
        "div#footer {" & ControlChars.NewLine & ControlChars.NewLine & _
        "}"
        ' The new text has no file, so the marker sends the next save to Save As.
        Form1.filepath.Text = "filepath"
    End Sub

End Module
