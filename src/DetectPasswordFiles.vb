Imports System.Security.Cryptography
Imports System.Text
Imports System.IO
Module DetectPasswordFiles

    ''' <summary>
    ''' These values must match CreatePassword's key and IV, or Decrypt cannot reverse text produced
    ''' by Encrypt.
    ''' </summary>
    Private key As Byte() = Encoding.UTF8.GetBytes("123456789012345678901234")
    Private iv As Byte() = Encoding.UTF8.GetBytes("12345678")
    ''' <summary>
    ''' openquestions and openpassword fill this shared state. globalrecoverycode keeps the
    ''' still-encrypted Base64 content of enc.dll, while globalpassword holds its decrypted form,
    ''' which frmChangePassword compares against.
    ''' </summary>
    Public globalpassword, globalrecoverycode, globalquestions As String

    Sub openquestions()
        Dim questfile As String = Path.Combine(fullpath, "pb.dll")

        If File.Exists(questfile) Then
            Dim encText = File.ReadAllText(questfile)
            Dim txt = Decrypt(encText)
            globalquestions = txt
        Else
            ' openpassword uses the same message and control changes, so a run with neither file
            ' present shows this warning twice.
            MsgBox("You don't have a password yet!, Please create a new password.", MsgBoxStyle.Exclamation, "Password not found.")
            Form1.btnOpen.Enabled = False
            Form1.SplitBlock.Enabled = False
            Form1.SplitUnblock.Enabled = False
            Form1.btnnewpass.Visible = True
        End If
    End Sub

    Sub openpassword()

        Dim passfile As String = Path.Combine(fullpath, "enc.dll")

        If File.Exists(passfile) Then
            Dim encText = File.ReadAllText(passfile)
            globalrecoverycode = encText
            Dim txt = Decrypt(encText)
            globalpassword = txt
            ' The button is relabelled only when a password file already exists. Otherwise it
            ' stays as it was and is made visible below.
            Form1.btnnewpass.Text = "Change Password"
        Else
            MsgBox("You don't have a password yet!, Please create a new password.", MsgBoxStyle.Exclamation, "Password not found.")
            Form1.btnOpen.Enabled = False
            Form1.SplitBlock.Enabled = False
            Form1.SplitUnblock.Enabled = False
            Form1.btnnewpass.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Convert.FromBase64String throws on text that is not Base64, and a wrong key or an edited
    ''' file can make TransformFinalBlock throw on padding. Neither exception is caught here.
    ''' </summary>
    Function Decrypt(ByVal cipherText As String) As String
        Using tripleDes As New TripleDESCryptoServiceProvider
            tripleDes.Key = key
            tripleDes.IV = iv
            Dim encryptedBytes As Byte() = Convert.FromBase64String(cipherText)
            Using decryptor As ICryptoTransform = tripleDes.CreateDecryptor
                Dim plainBytes As Byte() = _
                  decryptor.TransformFinalBlock(encryptedBytes, _
                      0, encryptedBytes.Length)
                Return Encoding.UTF8.GetString(plainBytes)
            End Using
        End Using
    End Function

End Module
