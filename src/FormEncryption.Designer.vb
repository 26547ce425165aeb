<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEncryption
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormEncryption))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.EncryptTab = New System.Windows.Forms.TabPage
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDestinationEncrypt = New System.Windows.Forms.Label
        Me.RUnencrypted = New System.Windows.Forms.CheckBox
        Me.txtFileToEncrypt = New System.Windows.Forms.Label
        Me.BtnEncrypt = New System.Windows.Forms.Button
        Me.txtPassEncryptConfirm = New System.Windows.Forms.TextBox
        Me.txtPassEncrypt = New System.Windows.Forms.TextBox
        Me.DecryptTab = New System.Windows.Forms.TabPage
        Me.txtDestinationDecrypt = New System.Windows.Forms.Label
        Me.BtnDecrypt = New System.Windows.Forms.Button
        Me.OpenDecrypt = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPassDecrypt = New System.Windows.Forms.TextBox
        Me.FiletoDecrypt = New System.Windows.Forms.TextBox
        Me.REncrypted = New System.Windows.Forms.CheckBox
        Me.OpenedFile = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Button1 = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.EncryptTab.SuspendLayout()
        Me.DecryptTab.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.EncryptTab)
        Me.TabControl1.Controls.Add(Me.DecryptTab)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(443, 187)
        Me.TabControl1.TabIndex = 0
        '
        'EncryptTab
        '
        Me.EncryptTab.Controls.Add(Me.Label4)
        Me.EncryptTab.Controls.Add(Me.Label3)
        Me.EncryptTab.Controls.Add(Me.txtDestinationEncrypt)
        Me.EncryptTab.Controls.Add(Me.RUnencrypted)
        Me.EncryptTab.Controls.Add(Me.txtFileToEncrypt)
        Me.EncryptTab.Controls.Add(Me.BtnEncrypt)
        Me.EncryptTab.Controls.Add(Me.txtPassEncryptConfirm)
        Me.EncryptTab.Controls.Add(Me.txtPassEncrypt)
        Me.EncryptTab.Location = New System.Drawing.Point(4, 22)
        Me.EncryptTab.Name = "EncryptTab"
        Me.EncryptTab.Padding = New System.Windows.Forms.Padding(3)
        Me.EncryptTab.Size = New System.Drawing.Size(435, 161)
        Me.EncryptTab.TabIndex = 0
        Me.EncryptTab.Text = "Encrypt"
        Me.EncryptTab.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(31, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Confirm Password:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(31, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(141, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Enter Password For Encrypt:"
        '
        'txtDestinationEncrypt
        '
        Me.txtDestinationEncrypt.AutoSize = True
        Me.txtDestinationEncrypt.Location = New System.Drawing.Point(324, 2)
        Me.txtDestinationEncrypt.Name = "txtDestinationEncrypt"
        Me.txtDestinationEncrypt.Size = New System.Drawing.Size(107, 13)
        Me.txtDestinationEncrypt.TabIndex = 5
        Me.txtDestinationEncrypt.Text = "txtDestinationEncrypt"
        Me.txtDestinationEncrypt.Visible = False
        '
        'RUnencrypted
        '
        Me.RUnencrypted.AutoSize = True
        Me.RUnencrypted.Location = New System.Drawing.Point(34, 130)
        Me.RUnencrypted.Name = "RUnencrypted"
        Me.RUnencrypted.Size = New System.Drawing.Size(187, 17)
        Me.RUnencrypted.TabIndex = 4
        Me.RUnencrypted.Text = "Remove Original Unencrypted File"
        Me.RUnencrypted.UseVisualStyleBackColor = True
        '
        'txtFileToEncrypt
        '
        Me.txtFileToEncrypt.AutoSize = True
        Me.txtFileToEncrypt.Location = New System.Drawing.Point(238, 2)
        Me.txtFileToEncrypt.Name = "txtFileToEncrypt"
        Me.txtFileToEncrypt.Size = New System.Drawing.Size(83, 13)
        Me.txtFileToEncrypt.TabIndex = 3
        Me.txtFileToEncrypt.Text = "txtFileToEncrypt"
        Me.txtFileToEncrypt.Visible = False
        '
        'BtnEncrypt
        '
        Me.BtnEncrypt.Location = New System.Drawing.Point(333, 36)
        Me.BtnEncrypt.Name = "BtnEncrypt"
        Me.BtnEncrypt.Size = New System.Drawing.Size(75, 23)
        Me.BtnEncrypt.TabIndex = 2
        Me.BtnEncrypt.Text = "Encrypt"
        Me.BtnEncrypt.UseVisualStyleBackColor = True
        '
        'txtPassEncryptConfirm
        '
        Me.txtPassEncryptConfirm.Location = New System.Drawing.Point(34, 86)
        Me.txtPassEncryptConfirm.Name = "txtPassEncryptConfirm"
        Me.txtPassEncryptConfirm.Size = New System.Drawing.Size(270, 20)
        Me.txtPassEncryptConfirm.TabIndex = 1
        '
        'txtPassEncrypt
        '
        Me.txtPassEncrypt.AllowDrop = True
        Me.txtPassEncrypt.Location = New System.Drawing.Point(34, 38)
        Me.txtPassEncrypt.Name = "txtPassEncrypt"
        Me.txtPassEncrypt.Size = New System.Drawing.Size(270, 20)
        Me.txtPassEncrypt.TabIndex = 0
        '
        'DecryptTab
        '
        Me.DecryptTab.Controls.Add(Me.txtDestinationDecrypt)
        Me.DecryptTab.Controls.Add(Me.BtnDecrypt)
        Me.DecryptTab.Controls.Add(Me.OpenDecrypt)
        Me.DecryptTab.Controls.Add(Me.Label2)
        Me.DecryptTab.Controls.Add(Me.Label1)
        Me.DecryptTab.Controls.Add(Me.txtPassDecrypt)
        Me.DecryptTab.Controls.Add(Me.FiletoDecrypt)
        Me.DecryptTab.Controls.Add(Me.REncrypted)
        Me.DecryptTab.Controls.Add(Me.OpenedFile)
        Me.DecryptTab.Location = New System.Drawing.Point(4, 22)
        Me.DecryptTab.Name = "DecryptTab"
        Me.DecryptTab.Padding = New System.Windows.Forms.Padding(3)
        Me.DecryptTab.Size = New System.Drawing.Size(435, 161)
        Me.DecryptTab.TabIndex = 1
        Me.DecryptTab.Text = "Decrypt"
        Me.DecryptTab.UseVisualStyleBackColor = True
        '
        'txtDestinationDecrypt
        '
        Me.txtDestinationDecrypt.AutoSize = True
        Me.txtDestinationDecrypt.Location = New System.Drawing.Point(252, 3)
        Me.txtDestinationDecrypt.Name = "txtDestinationDecrypt"
        Me.txtDestinationDecrypt.Size = New System.Drawing.Size(108, 13)
        Me.txtDestinationDecrypt.TabIndex = 8
        Me.txtDestinationDecrypt.Text = "txtDestinationDecrypt"
        Me.txtDestinationDecrypt.Visible = False
        '
        'BtnDecrypt
        '
        Me.BtnDecrypt.Location = New System.Drawing.Point(333, 84)
        Me.BtnDecrypt.Name = "BtnDecrypt"
        Me.BtnDecrypt.Size = New System.Drawing.Size(75, 23)
        Me.BtnDecrypt.TabIndex = 7
        Me.BtnDecrypt.Text = "Decrypt"
        Me.BtnDecrypt.UseVisualStyleBackColor = True
        '
        'OpenDecrypt
        '
        Me.OpenDecrypt.Location = New System.Drawing.Point(333, 36)
        Me.OpenDecrypt.Name = "OpenDecrypt"
        Me.OpenDecrypt.Size = New System.Drawing.Size(75, 23)
        Me.OpenDecrypt.TabIndex = 6
        Me.OpenDecrypt.Text = "Open"
        Me.OpenDecrypt.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(31, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Open File to Decrypt:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Enter Password to Decrypt:"
        '
        'txtPassDecrypt
        '
        Me.txtPassDecrypt.Location = New System.Drawing.Point(34, 86)
        Me.txtPassDecrypt.Name = "txtPassDecrypt"
        Me.txtPassDecrypt.Size = New System.Drawing.Size(270, 20)
        Me.txtPassDecrypt.TabIndex = 3
        '
        'FiletoDecrypt
        '
        Me.FiletoDecrypt.Location = New System.Drawing.Point(34, 38)
        Me.FiletoDecrypt.Name = "FiletoDecrypt"
        Me.FiletoDecrypt.Size = New System.Drawing.Size(270, 20)
        Me.FiletoDecrypt.TabIndex = 2
        '
        'REncrypted
        '
        Me.REncrypted.AutoSize = True
        Me.REncrypted.Location = New System.Drawing.Point(34, 130)
        Me.REncrypted.Name = "REncrypted"
        Me.REncrypted.Size = New System.Drawing.Size(174, 17)
        Me.REncrypted.TabIndex = 1
        Me.REncrypted.Text = "Remove Original Encrypted File"
        Me.REncrypted.UseVisualStyleBackColor = True
        '
        'OpenedFile
        '
        Me.OpenedFile.AutoSize = True
        Me.OpenedFile.Location = New System.Drawing.Point(366, 3)
        Me.OpenedFile.Name = "OpenedFile"
        Me.OpenedFile.Size = New System.Drawing.Size(61, 13)
        Me.OpenedFile.TabIndex = 0
        Me.OpenedFile.Text = "OpenedFile"
        Me.OpenedFile.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(268, 79)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Encrypt"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FormEncryption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(443, 187)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormEncryption"
        Me.ShowInTaskbar = False
        Me.Text = "FormEncryption"
        Me.TopMost = True
        Me.TabControl1.ResumeLayout(False)
        Me.EncryptTab.ResumeLayout(False)
        Me.EncryptTab.PerformLayout()
        Me.DecryptTab.ResumeLayout(False)
        Me.DecryptTab.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents EncryptTab As System.Windows.Forms.TabPage
    Friend WithEvents DecryptTab As System.Windows.Forms.TabPage
    Friend WithEvents REncrypted As System.Windows.Forms.CheckBox
    Friend WithEvents OpenedFile As System.Windows.Forms.Label
    Friend WithEvents BtnEncrypt As System.Windows.Forms.Button
    Friend WithEvents txtPassEncryptConfirm As System.Windows.Forms.TextBox
    Friend WithEvents txtPassEncrypt As System.Windows.Forms.TextBox
    Friend WithEvents txtFileToEncrypt As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FiletoDecrypt As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPassDecrypt As System.Windows.Forms.TextBox
    Friend WithEvents RUnencrypted As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents OpenDecrypt As System.Windows.Forms.Button
    Friend WithEvents BtnDecrypt As System.Windows.Forms.Button
    Friend WithEvents txtDestinationDecrypt As System.Windows.Forms.Label
    Friend WithEvents txtDestinationEncrypt As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
