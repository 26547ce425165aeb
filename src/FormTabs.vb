''' <summary>
''' Dialog for picking a tab width in a numeric box that accepts only the keys 2 to 9 and Backspace;
''' the default button sets the width to 4 before closing.
''' </summary>
Public Class FormTabs

    ''' <summary>
    ''' Without 0 and 1, a two-digit width such as 10 cannot be typed.
    ''' </summary>
    Dim TabSpacingNumbers As String = "23456789" & vbBack

    Private Sub FormTabs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TabSpacingLabel.Text = "Tab spacing is the number of spaces to use when the" & vbCrLf & _
                      "tab key is pressed."
        ' TopMost is set only when the box already holds 4; any other value returns early.
        If TabSpaceSelectNum.Value <> 4 Then
            Exit Sub
        Else
            TabSpaceSelectNum.Value = 4
            Me.TopMost = True
        End If

    End Sub

    Private Sub TabSpaceSetValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabSpaceSetValue.Click
        Me.Close()
    End Sub

    Private Sub TabSpaceSelectNum_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TabSpaceSelectNum.KeyPress
        ' Only the digits 2 to 9 and Backspace reach the box.
        If TabSpacingNumbers.IndexOf(e.KeyChar) = -1 Then
            ' Marking the key handled discards it, so typing "a" or "1" leaves the box unchanged.
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub DefaultTabBtnConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultTabBtnConfig.Click
        ' The value is set before Close, so it is in place when the form closes.
        TabSpaceSelectNum.Value = 4
        Me.Close()
    End Sub

End Class
