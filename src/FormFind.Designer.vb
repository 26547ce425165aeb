<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFind
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFind))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CountOccurences = New System.Windows.Forms.Button()
        Me.ckCaseSensitive = New System.Windows.Forms.CheckBox()
        Me.ckWholeWord = New System.Windows.Forms.CheckBox()
        Me.txtReplace = New System.Windows.Forms.TextBox()
        Me.searchup = New System.Windows.Forms.RadioButton()
        Me.searchdown = New System.Windows.Forms.RadioButton()
        Me.btnReplace = New System.Windows.Forms.Button()
        Me.btnFindNext = New System.Windows.Forms.Button()
        Me.BtnReplaceAll = New System.Windows.Forms.Button()
        Me.txtFind = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FindbtnCancel = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.FindRemoveOptButton = New System.Windows.Forms.Button()
        Me.EmptyLineRemove = New System.Windows.Forms.CheckBox()
        Me.DupLineRemove = New System.Windows.Forms.CheckBox()
        Me.GotoLine = New System.Windows.Forms.Button()
        Me.txtGotoLine = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NumLinesMax = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.CountOccurences)
        Me.GroupBox1.Controls.Add(Me.ckCaseSensitive)
        Me.GroupBox1.Controls.Add(Me.ckWholeWord)
        Me.GroupBox1.Controls.Add(Me.txtReplace)
        Me.GroupBox1.Controls.Add(Me.searchup)
        Me.GroupBox1.Controls.Add(Me.searchdown)
        Me.GroupBox1.Controls.Add(Me.btnReplace)
        Me.GroupBox1.Controls.Add(Me.btnFindNext)
        Me.GroupBox1.Controls.Add(Me.BtnReplaceAll)
        Me.GroupBox1.Controls.Add(Me.txtFind)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(506, 176)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search Text"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(75, 142)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Additional:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(75, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Function:"
        '
        'CountOccurences
        '
        Me.CountOccurences.Location = New System.Drawing.Point(402, 53)
        Me.CountOccurences.Name = "CountOccurences"
        Me.CountOccurences.Size = New System.Drawing.Size(75, 23)
        Me.CountOccurences.TabIndex = 9
        Me.CountOccurences.Text = "Count"
        Me.CountOccurences.UseVisualStyleBackColor = True
        '
        'ckCaseSensitive
        '
        Me.ckCaseSensitive.AutoSize = True
        Me.ckCaseSensitive.Location = New System.Drawing.Point(229, 141)
        Me.ckCaseSensitive.Name = "ckCaseSensitive"
        Me.ckCaseSensitive.Size = New System.Drawing.Size(96, 17)
        Me.ckCaseSensitive.TabIndex = 8
        Me.ckCaseSensitive.Text = "Case Sensitive"
        Me.ckCaseSensitive.UseVisualStyleBackColor = True
        '
        'ckWholeWord
        '
        Me.ckWholeWord.AutoSize = True
        Me.ckWholeWord.Location = New System.Drawing.Point(137, 141)
        Me.ckWholeWord.Name = "ckWholeWord"
        Me.ckWholeWord.Size = New System.Drawing.Size(86, 17)
        Me.ckWholeWord.TabIndex = 7
        Me.ckWholeWord.Text = "Whole Word"
        Me.ckWholeWord.UseVisualStyleBackColor = True
        '
        'txtReplace
        '
        Me.txtReplace.Location = New System.Drawing.Point(35, 103)
        Me.txtReplace.Name = "txtReplace"
        Me.txtReplace.Size = New System.Drawing.Size(361, 20)
        Me.txtReplace.TabIndex = 6
        '
        'searchup
        '
        Me.searchup.AutoSize = True
        Me.searchup.Location = New System.Drawing.Point(228, 63)
        Me.searchup.Name = "searchup"
        Me.searchup.Size = New System.Drawing.Size(76, 17)
        Me.searchup.TabIndex = 5
        Me.searchup.Text = "Search Up"
        Me.searchup.UseVisualStyleBackColor = True
        '
        'searchdown
        '
        Me.searchdown.AutoSize = True
        Me.searchdown.Checked = True
        Me.searchdown.Location = New System.Drawing.Point(132, 63)
        Me.searchdown.Name = "searchdown"
        Me.searchdown.Size = New System.Drawing.Size(90, 17)
        Me.searchdown.TabIndex = 4
        Me.searchdown.TabStop = True
        Me.searchdown.Text = "Search Down"
        Me.searchdown.UseVisualStyleBackColor = True
        '
        'btnReplace
        '
        Me.btnReplace.Location = New System.Drawing.Point(402, 101)
        Me.btnReplace.Name = "btnReplace"
        Me.btnReplace.Size = New System.Drawing.Size(75, 23)
        Me.btnReplace.TabIndex = 3
        Me.btnReplace.Text = "Replace"
        Me.btnReplace.UseVisualStyleBackColor = True
        '
        'btnFindNext
        '
        Me.btnFindNext.Location = New System.Drawing.Point(402, 26)
        Me.btnFindNext.Name = "btnFindNext"
        Me.btnFindNext.Size = New System.Drawing.Size(75, 23)
        Me.btnFindNext.TabIndex = 2
        Me.btnFindNext.Text = "Find Next"
        Me.btnFindNext.UseVisualStyleBackColor = True
        '
        'BtnReplaceAll
        '
        Me.BtnReplaceAll.Location = New System.Drawing.Point(402, 128)
        Me.BtnReplaceAll.Name = "BtnReplaceAll"
        Me.BtnReplaceAll.Size = New System.Drawing.Size(75, 23)
        Me.BtnReplaceAll.TabIndex = 1
        Me.BtnReplaceAll.Text = "Replace All"
        Me.BtnReplaceAll.UseVisualStyleBackColor = True
        '
        'txtFind
        '
        Me.txtFind.Location = New System.Drawing.Point(35, 28)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(361, 20)
        Me.txtFind.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.FindbtnCancel)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.GotoLine)
        Me.GroupBox2.Controls.Add(Me.txtGotoLine)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.NumLinesMax)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 194)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(506, 167)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Search Lines"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(32, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(281, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "[Note: Going too high may cause the application to freeze]"
        '
        'FindbtnCancel
        '
        Me.FindbtnCancel.Location = New System.Drawing.Point(402, 73)
        Me.FindbtnCancel.Name = "FindbtnCancel"
        Me.FindbtnCancel.Size = New System.Drawing.Size(75, 33)
        Me.FindbtnCancel.TabIndex = 2
        Me.FindbtnCancel.Text = "Cancel"
        Me.FindbtnCancel.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.FindRemoveOptButton)
        Me.GroupBox3.Controls.Add(Me.EmptyLineRemove)
        Me.GroupBox3.Controls.Add(Me.DupLineRemove)
        Me.GroupBox3.Location = New System.Drawing.Point(35, 103)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(336, 52)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Other"
        '
        'FindRemoveOptButton
        '
        Me.FindRemoveOptButton.Location = New System.Drawing.Point(237, 17)
        Me.FindRemoveOptButton.Name = "FindRemoveOptButton"
        Me.FindRemoveOptButton.Size = New System.Drawing.Size(75, 23)
        Me.FindRemoveOptButton.TabIndex = 6
        Me.FindRemoveOptButton.Text = "Remove"
        Me.FindRemoveOptButton.UseVisualStyleBackColor = True
        '
        'EmptyLineRemove
        '
        Me.EmptyLineRemove.AutoSize = True
        Me.EmptyLineRemove.Location = New System.Drawing.Point(26, 21)
        Me.EmptyLineRemove.Name = "EmptyLineRemove"
        Me.EmptyLineRemove.Size = New System.Drawing.Size(83, 17)
        Me.EmptyLineRemove.TabIndex = 4
        Me.EmptyLineRemove.Text = "Empty Lines"
        Me.EmptyLineRemove.UseVisualStyleBackColor = True
        '
        'DupLineRemove
        '
        Me.DupLineRemove.AutoSize = True
        Me.DupLineRemove.Location = New System.Drawing.Point(123, 21)
        Me.DupLineRemove.Name = "DupLineRemove"
        Me.DupLineRemove.Size = New System.Drawing.Size(99, 17)
        Me.DupLineRemove.TabIndex = 5
        Me.DupLineRemove.Text = "Duplicate Lines"
        Me.DupLineRemove.UseVisualStyleBackColor = True
        '
        'GotoLine
        '
        Me.GotoLine.Location = New System.Drawing.Point(272, 71)
        Me.GotoLine.Name = "GotoLine"
        Me.GotoLine.Size = New System.Drawing.Size(75, 23)
        Me.GotoLine.TabIndex = 3
        Me.GotoLine.Text = "Goto Line"
        Me.GotoLine.UseVisualStyleBackColor = True
        '
        'txtGotoLine
        '
        Me.txtGotoLine.Location = New System.Drawing.Point(35, 73)
        Me.txtGotoLine.Name = "txtGotoLine"
        Me.txtGotoLine.Size = New System.Drawing.Size(231, 20)
        Me.txtGotoLine.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(32, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Maximum Value:"
        '
        'NumLinesMax
        '
        Me.NumLinesMax.AutoSize = True
        Me.NumLinesMax.Location = New System.Drawing.Point(115, 56)
        Me.NumLinesMax.Name = "NumLinesMax"
        Me.NumLinesMax.Size = New System.Drawing.Size(74, 13)
        Me.NumLinesMax.TabIndex = 0
        Me.NumLinesMax.Text = "NumLinesMax"
        '
        'FormFind
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(534, 376)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormFind"
        Me.ShowInTaskbar = False
        Me.Text = "Find"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents txtFind As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents BtnReplaceAll As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents NumLinesMax As Label
    Friend WithEvents txtGotoLine As TextBox
    Friend WithEvents ckCaseSensitive As CheckBox
    Friend WithEvents ckWholeWord As CheckBox
    Friend WithEvents txtReplace As TextBox
    Friend WithEvents searchup As RadioButton
    Friend WithEvents searchdown As RadioButton
    Friend WithEvents btnReplace As Button
    Friend WithEvents btnFindNext As Button
    Friend WithEvents FindRemoveOptButton As Button
    Friend WithEvents DupLineRemove As CheckBox
    Friend WithEvents EmptyLineRemove As CheckBox
    Friend WithEvents GotoLine As Button
    Friend WithEvents FindbtnCancel As Button
    Friend WithEvents CountOccurences As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label4 As Label
End Class
