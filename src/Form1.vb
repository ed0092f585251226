''' <summary>
''' Main window for choosing an .exe and blocking or unblocking its internet access through
''' FirewallHelper. Any exception from either firewall call is caught and shown as a "Failed"
''' message box, so the form stays open. On load it calls openpassword and then openquestions before
''' the user can act. The caption of btnnewpass decides which password form opens: "Change Password"
''' opens frmChangePassword, and any other caption opens frmNewPassword.
''' </summary>
Public Class Form1

    Private firewall As New FirewallHelper

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        openpassword()
        openquestions()
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Using dialog As New OpenFileDialog With {.Filter = "Programs (*.exe)|*.exe"}
            If dialog.ShowDialog() = DialogResult.OK Then
                txtPath.Text = dialog.FileName
            End If
        End Using
    End Sub

    Private Sub SplitBlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplitBlock.Click
        Try
            ' Whatever txtPath holds is passed as is, and the success box appears only if the call
            ' returns without throwing.
            firewall.BlockInternetAccess(txtPath.Text)
            MsgBox("Internet access has been blocked.", MsgBoxStyle.Information, "Blocked.")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Failed")
        End Try
    End Sub

    Private Sub SplitUnblock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplitUnblock.Click
        Try
            ' Unblocking a program with no matching rule throws here, and its message becomes the
            ' Failed box.
            firewall.UnblockInternetAccess(txtPath.Text)
            MsgBox("Internet access has been unblocked.", MsgBoxStyle.Information, "Unblocked.")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Failed")
        End Try
    End Sub

    Private Sub btnnewpass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnewpass.Click
        If btnnewpass.Text = "Change Password" Then
            frmChangePassword.Show()
        Else
            frmNewPassword.Show()
        End If
    End Sub

End Class
