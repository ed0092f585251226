''' <summary>
''' Lets the user replace the stored password after proving they know it. TextBox1 is checked
''' against globalpassword, which openpassword must have loaded, and TextBox2 and TextBox3 must
''' agree. On success the confirmation text is encrypted with CreatePassword's Encrypt, overwrites
''' enc.dll, and the application restarts, leaving pb.dll untouched.
''' </summary>
Public Class frmChangePassword

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim encText, changetext As String

        ' This check runs before the old password is verified. For example, old "abc", new "abc"
        ' and confirmation "xyz" is rejected here, not reported as a mismatch.
        If TextBox1.Text = TextBox3.Text OrElse TextBox1.Text = TextBox2.Text Then
            MsgBox("Old and new passwords must not be the same", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End If

        ' Visual Basic's string = treats Nothing and an empty string as equal. So when
        ' openpassword found no file, this compares TextBox1 against empty text.
        If TextBox1.Text = globalpassword Then

            If TextBox2.Text = TextBox3.Text Then

                ' TextBox3 is saved, which equals TextBox2 at this point.
                changetext = TextBox3.Text
                encText = Encrypt(changetext)
                SaveEncryptedTextToFile(encText)
                MsgBox("Password has been successfully change.", MsgBoxStyle.Information, "Changed.")
                Application.Restart()
            Else
                MsgBox("Password must match.", MsgBoxStyle.Exclamation, "Failed")
                Exit Sub
            End If
        Else
            MsgBox("The old password you entered is wrong!", MsgBoxStyle.Exclamation, "Failed")
            Exit Sub
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Ticking the box unmasks all three fields, and clearing it restores bullet masking on
        ' each.
        If CheckBox1.Checked = True Then
            TextBox1.PasswordChar = ""
            TextBox2.PasswordChar = ""
            TextBox3.PasswordChar = ""
        Else
            TextBox1.PasswordChar = "•"
            TextBox2.PasswordChar = "•"
            TextBox3.PasswordChar = "•"
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Chr(13) is the Enter key. Setting Handled stops the TextBox from processing it further,
        ' so Enter only moves focus to the next field.
        If e.KeyChar = Chr(13) Then
            TextBox2.Focus()
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        If e.KeyChar = Chr(13) Then
            TextBox3.Focus()
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged

    End Sub

    Private Sub TextBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        ' The last field sends focus to Button1, so pressing Enter again activates the change.
        If e.KeyChar = Chr(13) Then
            Button1.Focus()
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged

    End Sub

End Class
