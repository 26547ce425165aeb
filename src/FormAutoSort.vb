' Splits the text of Form1's RichTextBox1 on a separator picked with radio buttons, sorts the
' pieces and writes them back one per line. Button1 starts a new thread running AutoSort, which at
' once re-invokes itself on the form's UI thread, so the sorting and text edits happen there. The
' custom separator box is enabled only while OtherRB is checked, and Load checks it first.
Imports System.Threading

Public Class FormAutoSort

    Private Sub FormAutoSort_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OtherRB.Checked = True
        Me.TopMost = True
    End Sub

    Delegate Sub _SubName(ByVal arg As Object) 'Delegate for Invoke
    Private Sub AutoSort(ByVal arg As Object)
        If Me.InvokeRequired Then 'when we are not on the control's thread, use Invoke and delegate
            ' Invoke blocks the worker thread until the UI-thread call returns; arg is passed
            ' along but never read.
            Me.Invoke(New _SubName(AddressOf AutoSort), New Object() {arg})
        Else
            Try
                If LineRB.Checked = True Then
                    ' Each piece is appended back with vbNewLine, so the result always ends with
                    ' one extra line break; for example "b" Lf "a" becomes "a" then "b", each on
                    ' its own line.
                    Dim lines_unsorted() As String = Form1.RichTextBox1.Text.Split(ControlChars.Lf)
                    ' Array.Sort uses the default culture-aware string comparison, not ordinal
                    ' order.
                    Array.Sort(lines_unsorted)
                    Form1.RichTextBox1.Clear()
                    For Each line As String In lines_unsorted
                        Form1.RichTextBox1.AppendText(line & vbNewLine)
                    Next
                ElseIf TabRB.Checked = True Then
                    Dim tabs_unsorted() As String = Form1.RichTextBox1.Text.Split(ControlChars.Tab)
                    Array.Sort(tabs_unsorted)
                    Form1.RichTextBox1.Clear()
                    For Each tab As String In tabs_unsorted
                        Form1.RichTextBox1.AppendText(tab & vbNewLine)
                    Next
                ElseIf SpaceRB.Checked = True Then
                    Dim spaces_unsorted() As String = Form1.RichTextBox1.Text.Split(" "c)
                    Array.Sort(spaces_unsorted)
                    Form1.RichTextBox1.Clear()
                    For Each space As String In spaces_unsorted
                        Form1.RichTextBox1.AppendText(space & vbNewLine)
                        Form1.RichTextBox1.Text.Trim()
                    Next
                ElseIf OtherRB.Checked = True Then
                    ' CChar takes only the first character of TextBox1; an empty box throws, and
                    ' the handler below reports it.
                    Dim others_unsorted() As String = Form1.RichTextBox1.Text.Split(CChar(TextBox1.Text))
                    Array.Sort(others_unsorted)
                    Form1.RichTextBox1.Clear()
                    For Each other As String In others_unsorted
                        Form1.RichTextBox1.AppendText(other & vbNewLine)
                    Next
                End If
            Catch ex As Exception
                ' Any error is shown in a message box here, so it does not escape the worker
                ' thread.
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim SortThread As New Thread(AddressOf AutoSort)
        SortThread.Start()
    End Sub

    Private Sub OtherRB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtherRB.CheckedChanged
        If OtherRB.Checked = True Then
            TextBox1.Enabled = True
        Else
            TextBox1.Enabled = False
        End If
    End Sub
End Class
