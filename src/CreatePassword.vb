Imports System.Security.Cryptography
Imports System.Text
Imports System.IO

Module CreatePassword

    ''' <summary>
    ''' Both key and IV must stay byte-for-byte identical to those in DetectPasswordFiles, because
    ''' its Decrypt reverses this module's Encrypt. TripleDES only accepts a 16- or 24-byte key and
    ''' an 8-byte IV, so a change in length makes the assignments in Encrypt throw.
    ''' </summary>
    Private key As Byte() = Encoding.UTF8.GetBytes("123456789012345678901234")
    Private iv As Byte() = Encoding.UTF8.GetBytes("12345678")

    Public dir As String = Application.StartupPath
    Public newdir As String = "Settings"
    ''' <summary>
    ''' The Settings folder is resolved once, next to the executable, and DetectPasswordFiles reads
    ''' both stored files from this same path.
    ''' </summary>
    Public fullpath As String = Path.Combine(dir, newdir)

    Sub createnewpass()

        ' Only the password pair is compared, and TextBox3 and TextBox4 are not checked. Two empty
        ' boxes also match, so an empty password is encrypted and saved.
        If frmNewPassword.TextBox1.Text = frmNewPassword.TextBox2.Text Then
            Dim encText, RecoveryText As String
            Dim txt As String = frmNewPassword.TextBox1.Text
            encText = Encrypt(txt)
            ' Both recovery fields go into one ciphertext joined by a line break, so decrypting
            ' pb.dll yields both values separated by that break.
            Dim recoverytxt As String = frmNewPassword.TextBox3.Text & vbNewLine & frmNewPassword.TextBox4.Text
            RecoveryText = Encrypt(recoverytxt)
            SaveEncryptedQuestions(RecoveryText)
            SaveEncryptedTextToFile(encText)
            MsgBox("Password has been successfully created.", MsgBoxStyle.Information, "Created.")
            ' Application.Restart shuts the process down and relaunches it, so values loaded from
            ' the previous files are discarded.
            Application.Restart()
        Else
            MsgBox("Password must match.", MsgBoxStyle.Exclamation, "Failed")
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' UTF-8 bytes pass through TripleDES with the default CBC mode and PKCS7 padding, so the
    ''' output grows to a multiple of 8 bytes. For example, a 5-character ASCII password becomes 5
    ''' bytes, is padded to 8, and comes out as 12 Base64 characters.
    ''' </summary>
    Function Encrypt(ByVal plainText As String) As String

        Using tripleDes As New TripleDESCryptoServiceProvider
            tripleDes.Key = key
            tripleDes.IV = iv
            Dim plainBytes As Byte() = Encoding.UTF8.GetBytes(plainText)
            Using encryptor As ICryptoTransform = tripleDes.CreateEncryptor
                Dim encryptedBytes As Byte() = _
                  encryptor.TransformFinalBlock(plainBytes, _
                    0, plainBytes.Length)
                Return Convert.ToBase64String(encryptedBytes)
            End Using
        End Using

    End Function

    Sub SaveEncryptedTextToFile(ByVal encryptedText As String)

        ' Both branches write the same file, and the directory is created only when Settings is
        ' missing. WriteAllText replaces any earlier enc.dll completely.
        If Not Directory.Exists(fullpath) Then
            Directory.CreateDirectory(fullpath)
            Dim filePath As String = Path.Combine(fullpath, "enc.dll")
            File.WriteAllText(filePath, encryptedText)
            Exit Sub
        Else
            Dim filePath As String = Path.Combine(fullpath, "enc.dll")
            File.WriteAllText(filePath, encryptedText)
        End If

    End Sub

    ''' <summary>
    ''' This routine mirrors SaveEncryptedTextToFile but targets pb.dll. createnewpass writes this
    ''' file before the password file.
    ''' </summary>
    Sub SaveEncryptedQuestions(ByVal encryptedText As String)

        If Not Directory.Exists(fullpath) Then
            Directory.CreateDirectory(fullpath)
            Dim filePath As String = Path.Combine(fullpath, "pb.dll")
            File.WriteAllText(filePath, encryptedText)
            Exit Sub
        Else
            Dim filePath As String = Path.Combine(fullpath, "pb.dll")
            File.WriteAllText(filePath, encryptedText)
        End If

    End Sub

End Module
