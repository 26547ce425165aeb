Option Explicit On
Option Strict On
Imports System.Security.Cryptography

Public Class FormEncryption
    ''' <summary>
    ''' Passed to EncryptOrDecryptFile to choose between an encryptor and a decryptor over the same
    ''' output stream.
    ''' </summary>
    Private Enum CryptoAction
        ActionEncrypt = 1
        ActionDecrypt = 2
    End Enum

    ''' <summary>
    ''' Paths for each tab; Encrypt, Decrypt or the drop handler fill these and EncryptFile and
    ''' DecryptFile read them, so a file must be chosen before the matching button does any work.
    ''' </summary>
    Dim strFileToEncrypt As String
    Dim strFileToDecrypt As String
    Dim strOutputEncrypt As String
    Dim strOutputDecrypt As String
    ''' <summary>
    ''' Form-level streams shared by EncryptOrDecryptFile and its Catch block, which closes them
    ''' when an exception leaves them open.
    ''' </summary>
    Dim fsInput As System.IO.FileStream
    Dim fsOutput As System.IO.FileStream

    Private Sub FormEncryption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True
        Me.FiletoDecrypt.AllowDrop = True
        EncryptTab.Text = "Encrypt"
        DecryptTab.Text = "Decrypt"
        ' Form1 stays disabled while this form is open and is enabled again on closing, so the
        ' user works only in this window meanwhile.
        Form1.Enabled = False

    End Sub
    Private Sub FormEncryption_Closing(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.FormClosing
        Form1.Enabled = True

    End Sub
    ''' <summary>
    ''' Derives the 32-byte key: each password character becomes one byte through Asc, those bytes
    ''' are hashed with SHA-512, and the first 32 of the 64 digest bytes are kept. The same password
    ''' always gives the same key, which is what lets decryption recompute it instead of storing it.
    ''' An empty password gives a zero-length array whose hash still yields a full key.
    ''' </summary>
    Private Function CreateKey(ByVal strPassword As String) As Byte()
        Dim bytDataToHash() As Byte
        Dim chrData() As Char = strPassword.ToCharArray
        Dim bytResult() As Byte
        Dim SHA512 As New System.Security.Cryptography.SHA512Managed
        ReDim bytDataToHash(chrData.GetUpperBound(0))
        Dim intCounter As Integer

        For intCounter = 0 To chrData.GetUpperBound(0)
            bytDataToHash(intCounter) = CByte(Asc(chrData(intCounter)))
        Next intCounter

        bytResult = SHA512.ComputeHash(bytDataToHash)

        Dim bytReturn(31) As Byte
        For intCounter = 0 To 31
            bytReturn(intCounter) = bytResult(intCounter)
        Next intCounter

        Return bytReturn
    End Function

    ''' <summary>
    ''' Hashes the password exactly as CreateKey does but keeps digest bytes 32 to 47, so the
    ''' 16-byte IV never shares bytes with the key; 16 bytes matches the 128-bit block size
    ''' RijndaelManaged uses by default.
    ''' </summary>
    Private Function CreateIV(ByVal strPassword As String) As Byte()
        Dim bytDataToHash() As Byte
        Dim chrData() As Char = strPassword.ToCharArray
        Dim bytResult() As Byte
        Dim SHA512 As New System.Security.Cryptography.SHA512Managed
        ReDim bytDataToHash(chrData.GetUpperBound(0))
        Dim intCounter As Integer

        For intCounter = 0 To chrData.GetUpperBound(0)
            bytDataToHash(intCounter) = CByte(Asc(chrData(intCounter)))
        Next intCounter

        bytResult = SHA512.ComputeHash(bytDataToHash)

        Dim bytReturn(15) As Byte
        For intCounter = 32 To 47
            bytReturn(intCounter - 32) = bytResult(intCounter)
        Next intCounter

        Return bytReturn
    End Function

    ' Returns True when the output file was written.
    Private Function EncryptOrDecryptFile(ByVal strInputFile As String, ByVal _
        strOutputFile As String, ByVal bytKey() As Byte, ByVal _
        bytIV() As Byte, ByVal Direction As CryptoAction) As Boolean

        ' Declining the overwrite closes the whole form and returns False, so callers that check
        ' the result leave the original file in place.
        If System.IO.File.Exists(strOutputFile) Then

            If MessageBox.Show("The filename " & strOutputFile & _
                   " already exists. Do you want to overwrite it?", "Information", MessageBoxButtons.YesNo, _
                   MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = DialogResult.No Then
                Me.Close()
                Return False
            End If

        End If
        Try
            fsInput = New System.IO.FileStream(strInputFile, System.IO. _
                FileMode.Open, System.IO.FileAccess.Read)
            fsOutput = New System.IO.FileStream(strOutputFile, System.IO. _
                FileMode.OpenOrCreate, System.IO.FileAccess.Write)
            ' OpenOrCreate does not truncate an existing file, so SetLength(0) empties it; without
            ' it a shorter result would leave old bytes at the end of the file.
            fsOutput.SetLength(0)

            Dim bytBuffer(4096) As Byte
            Dim lngBytesProcessed As Long = 0
            Dim lngFileLength As Long = fsInput.Length
            Dim intBytesInCurrentBlock As Integer

            Dim objAlg As System.Security.Cryptography.SymmetricAlgorithm
            Dim objCryptoStream As CryptoStream

            objAlg = New System.Security.Cryptography.RijndaelManaged()
            objCryptoStream = Nothing

            ' Both directions write through the CryptoStream into fsOutput and read plain bytes
            ' from fsInput; only the transform handed to the CryptoStream differs.
            Select Case Direction
                Case CryptoAction.ActionEncrypt
                    objCryptoStream = New CryptoStream(fsOutput, _
                        objAlg.CreateEncryptor(bytKey, bytIV), _
                        CryptoStreamMode.Write)

                Case CryptoAction.ActionDecrypt
                    objCryptoStream = New CryptoStream(fsOutput, _
                        objAlg.CreateDecryptor(bytKey, bytIV), _
                        CryptoStreamMode.Write)

            End Select

            ' Copies in chunks of up to 4096 bytes until the count read reaches the input length;
            ' a 10,000-byte file takes reads of 4096, 4096 and 1808. The total counts input bytes,
            ' not output bytes, and is what the completion message reports.
            While lngBytesProcessed < lngFileLength

                intBytesInCurrentBlock = fsInput.Read(bytBuffer, 0, 4096)
                objCryptoStream.Write(bytBuffer, 0, intBytesInCurrentBlock)
                lngBytesProcessed = lngBytesProcessed + _
                    CLng(intBytesInCurrentBlock)

            End While

            ' The CryptoStream is closed before fsOutput because closing it writes the final
            ' padded block; when decrypting, that is where a wrong key usually surfaces as a
            ' padding exception, which sends control to the Catch.
            objCryptoStream.Close()
            fsInput.Close()
            fsOutput.Close()
            ' Removes the original encrypted file after a decryption

            Dim encryptedFile As String = OpenedFile.Text

            ' Deletes the file named in OpenedFile, which Decrypt and the drop handler set to the
            ' chosen encrypted file, only after its decrypted copy has been written and closed.
            If REncrypted.Checked = True AndAlso Direction = CryptoAction.ActionDecrypt Then
                If System.IO.File.Exists(encryptedFile) Then
                    System.IO.File.Delete(encryptedFile)
                End If

            End If

            ' Both branches close the form after the message, so one successful operation ends the
            ' dialog.
            If Direction = CryptoAction.ActionEncrypt Then
                MessageBox.Show("Encryption Complete" & vbCrLf & vbCrLf & _
                    "Total bytes processed: " & _
                    lngBytesProcessed.ToString, "Confirmed", MessageBoxButtons.OK, MessageBoxIcon.Information, _
                    MessageBoxDefaultButton.Button1)
                Me.Close()
            Else
                MessageBox.Show("Decryption Complete" & vbCrLf & vbCrLf & _
                    "Total bytes processed: " & _
                    lngBytesProcessed.ToString, "Confirmed", MessageBoxButtons.OK, MessageBoxIcon.Information, _
                    MessageBoxDefaultButton.Button1)
                Me.Close()
            End If
            Return True
        Catch ex As System.Exception
            ' Tests the Visual Basic error number set by the caught exception; that case only
            ' shows a path message before returning False.
            If Err.Number = 53 Then

                MessageBox.Show("Please check to make sure the path and filename" & _
                    "are correct and if the file exists.", "Invalid Path or Filename", MessageBoxButtons.OK, _
                    MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            Else
                ' A stream that could not be opened is Nothing.
                If fsInput IsNot Nothing Then fsInput.Close()
                If fsOutput IsNot Nothing Then fsOutput.Close()
                ' A failed decryption is reported as a wrong password, clears the password box and
                ' removes the partial output at txtDestinationDecrypt, the same path DecryptFile
                ' passed as strOutputFile, then returns before the shared delete below.
                If Direction = CryptoAction.ActionDecrypt Then
                    MessageBox.Show("Please check to make sure that you entered the correct password.", "Invalid Password", _
                        MessageBoxButtons.OK, MessageBoxIcon.Warning, _
                        MessageBoxDefaultButton.Button1)
                    txtPassDecrypt.Text = ""
                    If System.IO.File.Exists(Me.txtDestinationDecrypt.Text) Then

                        System.IO.File.Delete(Me.txtDestinationDecrypt.Text)

                    End If
                    Return False
                Else
                    MessageBox.Show("There was an error in decrypting the specified file.", "Invalid File", _
                        MessageBoxButtons.OK, MessageBoxIcon.Warning, _
                        MessageBoxDefaultButton.Button1)
                End If
                ' Removes what the failed encryption wrote.
                If System.IO.File.Exists(strOutputFile) Then System.IO.File.Delete(strOutputFile)
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds the default encrypted name from Form1's path: the loop leaves lastIdx at the last
    ''' backslash, the folder part is kept, dots in the file name become underscores, and
    ''' ".encrypted" is appended. For "C:\docs\report.txt", lastIdx is 7, giving
    ''' "C:\docs\report_txt.encrypted".
    ''' </summary>
    Private Sub Encrypt()

        strFileToEncrypt = Form1.filepath.Text
        txtFileToEncrypt.Text = strFileToEncrypt

        Dim idx As Integer
        Dim lastIdx As Integer
        Dim ii As Integer

        ii = 0
        lastIdx = 0
        idx = 0

        ' IndexOf from idx finds the next backslash; moving idx one past it each time ends the
        ' loop once none remain.
        Do Until strFileToEncrypt.IndexOf("\"c, idx) = -1
            lastIdx = strFileToEncrypt.IndexOf("\"c, idx)
            idx = lastIdx + 1
        Loop

        strOutputEncrypt = strFileToEncrypt.Substring(lastIdx + 1)
        Dim strPath As String = strFileToEncrypt.Substring(0, lastIdx + 1)

        strOutputEncrypt = strOutputEncrypt.Replace("."c, "_"c)
        txtDestinationEncrypt.Text = strPath & strOutputEncrypt & ".encrypted"
    End Sub

    ''' <summary>
    ''' Lets the user pick a .encrypted file and derives its output path by reversing the naming
    ''' that Encrypt applies.
    ''' </summary>
    Private Sub Decrypt()
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Please choose a file to decrypt"
        ' Splitting the system folder path on backslashes and keeping the first part gives its
        ' drive, so the dialog opens at that drive's root, such as "C:\".
        OpenFileDialog1.InitialDirectory = Split(System.Environment.GetFolderPath( _
            Environment.SpecialFolder.System), "\"c)(0) & "\"
        OpenFileDialog1.Filter = "Encrypted Files (*.encrypted) | *.encrypted"
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            strFileToDecrypt = OpenFileDialog1.FileName
            OpenedFile.Text = OpenFileDialog1.FileName
            FiletoDecrypt.Text = strFileToDecrypt
            Dim lastSlash As Integer = 0
            Dim idx As Integer = 0
            Do Until strFileToDecrypt.IndexOf("\"c, idx) = -1
                lastSlash = strFileToDecrypt.IndexOf("\"c, idx)
                idx = lastSlash + 1
            Loop
            ' Dropping the last 10 characters removes ".encrypted"; with
            ' "C:\docs\report_txt.encrypted", lastSlash is 7, the name becomes "report_txt", and
            ' underscores turn back into dots, giving "C:\docs\report.txt".
            strOutputDecrypt = strFileToDecrypt.Substring(0, _
                strFileToDecrypt.Length - 10)
            Dim strPath As String = strFileToDecrypt.Substring(0, _
                lastSlash + 1)
            strOutputDecrypt = strOutputDecrypt.Substring(lastSlash + 1)
            txtDestinationDecrypt.Text = strPath & _
                strOutputDecrypt.Replace("_"c, "."c)

        End If


    End Sub
    ''' <summary>
    ''' Key and IV both come from the encrypt tab's password; the Boolean tells BtnEncrypt_Click
    ''' whether it may delete the original.
    ''' </summary>
    Function EncryptFile() As Boolean

        Dim bytKey() As Byte = CreateKey(Me.txtPassEncrypt.Text)
        Dim bytIV() As Byte = CreateIV(Me.txtPassEncrypt.Text)

        Return EncryptOrDecryptFile(strFileToEncrypt, _
                Me.txtDestinationEncrypt.Text, bytKey, bytIV, CryptoAction.ActionEncrypt)

    End Function

    ''' <summary>
    ''' Uses the decrypt tab's password; because key and IV are derived the same way as for
    ''' encryption, only the same password reproduces them. The result is not used, since
    ''' EncryptOrDecryptFile shows the outcome itself.
    ''' </summary>
    Sub DecryptFile()

        Dim bytKey() As Byte = CreateKey(Me.txtPassDecrypt.Text)
        Dim bytIV() As Byte = CreateIV(Me.txtPassDecrypt.Text)

        EncryptOrDecryptFile(strFileToDecrypt, _
            Me.txtDestinationDecrypt.Text, bytKey, bytIV, CryptoAction.ActionDecrypt)
    End Sub

    ''' <summary>
    ''' Each check runs only when the ones before it passed, so the backup question in the last
    ''' ElseIf is asked only once both passwords are present and equal; Yes writes a backup first,
    ''' and No goes straight to encryption.
    ''' </summary>
    Private Sub BtnEncrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEncrypt.Click
        If txtPassEncrypt.Text = "" Then
            MessageBox.Show("Please confirm your password first.", "Confirm Password", MessageBoxButtons.OK, _
                   MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        ElseIf txtPassEncryptConfirm.Text = "" Then
            'Asks the user to confirm the password
            MessageBox.Show("Please confirm your password first.", "Confirm Password", MessageBoxButtons.OK, _
                   MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        ElseIf txtPassEncrypt.Text <> txtPassEncryptConfirm.Text Then
            'Compares passwords
            MessageBox.Show("The passwords did not match. please make sure that you enter the password more carefully and try again.", "Warning", MessageBoxButtons.OK, _
          MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        ElseIf MessageBox.Show("Would you like to export a textfile containing your password for backup?", "Information", MessageBoxButtons.YesNo, _
                     MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            'Tells the program to dump your password 
            If Not System.IO.Directory.Exists("Key Backups") Then
                System.IO.Directory.CreateDirectory("Key Backups")

            End If
            ' Picks the lowest unused number: with Key1.txt and Key2.txt present, i stops at 3.
            ' The folder path is relative, so it sits under the current directory that the message
            ' then shows.
            Dim i As Integer = 1
            While System.IO.File.Exists("Key Backups\Key" & i & ".txt")
                i += 1
            End While
            'Anti-Overwrite the file and new number is created if the file already exists
            Dim keyFile As New System.IO.StreamWriter("Key Backups\Key" & i & ".txt")
            ' Records which file the key belongs to by stripping the prefix formed by
            ' Functions.AppInfo and " - " from Form1's title.
            keyFile.WriteLine("File: " & Form1.Text.Replace(Functions.AppInfo & " - ", ""))
            keyFile.WriteLine("Your Key: " & txtPassEncrypt.Text)
            'Write 
            keyFile.Close()
            'Close
            MessageBox.Show("Export has been successfully created in " & System.IO.Directory.GetCurrentDirectory(), "Information", MessageBoxButtons.OK, _
                   MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            ' Encrypt must run before EncryptFile because it sets strFileToEncrypt and the
            ' destination box that EncryptFile reads.
            Encrypt()
            ' The original is kept when nothing was encrypted.
            If Not EncryptFile() Then Exit Sub
            Dim unencryptedFile As String = Form1.filepath.Text

            ' RUnencrypted decides whether the plain original, still named in Form1.filepath, is
            ' removed after a successful encryption.
            If RUnencrypted.Checked = True Then
                If System.IO.File.Exists(unencryptedFile) Then
                    System.IO.File.Delete(unencryptedFile)
                End If

            End If
        Else
            Encrypt()
            If Not EncryptFile() Then Exit Sub
            ' Only the delete is guarded here; errors during encryption are already handled inside
            ' EncryptOrDecryptFile.
            Try


                Dim unencryptedFile As String = Form1.filepath.Text

                If RUnencrypted.Checked = True Then
                    If System.IO.File.Exists(unencryptedFile) Then
                        System.IO.File.Delete(unencryptedFile)
                    End If

                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    Private Sub OpenDecrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenDecrypt.Click
        Decrypt()
    End Sub
    Private Sub BtnDecrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDecrypt.Click
        ' Checks run in order: a chosen file, a password, then the ".encrypted" ending that
        ' Decrypt and the drop handler rely on when they strip 10 characters.
        If FiletoDecrypt.Text = "" Then
            'Asks if file is selected for decryption.
            MessageBox.Show("You have not specified a file to decrypt. Please select a file to decrypt and try again.", "Confirm Password", MessageBoxButtons.OK, _
                   MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        ElseIf txtPassDecrypt.Text = "" Then
            'Asks for the users' password 
            MessageBox.Show("Please enter the password for decrypting the file first.", "Confirm Password", MessageBoxButtons.OK, _
                   MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        ElseIf FiletoDecrypt.Text.EndsWith(".encrypted") = False Then
            'Asks if the file is actually one encrypted by the application.
            MessageBox.Show("The file you specified does not match the valid file format of an encrypted file created by this application. Please try another file.", "Invalid File", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        Else
            DecryptFile()
        End If

    End Sub

    ''' <summary>
    ''' Takes only the first dropped file and fills the same boxes and field that Decrypt fills from
    ''' the dialog, so BtnDecrypt_Click behaves the same either way.
    ''' </summary>
    Private Sub FiletoDecrypt_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FiletoDecrypt.DragDrop
        FiletoDecrypt.AllowDrop = True
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim files() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())
            FiletoDecrypt.Text = files(0)
            OpenedFile.Text = files(0)
            strFileToDecrypt = files(0)
        End If
        ' Only a name that ends in ".encrypted" has an output name; Decrypt refuses any other.
        If Not strFileToDecrypt.EndsWith(".encrypted") Then Exit Sub
        Dim lastSlash As Integer = 0
        Dim idx As Integer = 0
        Do Until strFileToDecrypt.IndexOf("\"c, idx) = -1
            lastSlash = strFileToDecrypt.IndexOf("\"c, idx)
            idx = lastSlash + 1
        Loop
        ' Same derivation as in Decrypt: strip ".encrypted", keep the folder up to the last
        ' backslash, and turn underscores back into dots.
        strOutputDecrypt = strFileToDecrypt.Substring(0, strFileToDecrypt.Length - 10)
        Dim strPath As String = strFileToDecrypt.Substring(0, lastSlash + 1)
        strOutputDecrypt = strOutputDecrypt.Substring(lastSlash + 1)
        txtDestinationDecrypt.Text = strPath & strOutputDecrypt.Replace("_"c, "."c)
    End Sub

    Private Sub FiletoDecrypt_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FiletoDecrypt.DragEnter
        ' Granting a copy effect only for file drops is what lets DragDrop fire for dragged files
        ' and not for other data.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

End Class
