''' <summary>
''' Form whose button hands all password creation to createnewpass.
''' </summary>
Public Class frmNewPassword

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        createnewpass()
    End Sub

End Class
