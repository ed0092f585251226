'Runs the program's jobs through Form1 and its password forms, answering each message box.
Public Class ProgramBlockerTests
    Implements IDisposable

    ''' <summary>
    ''' These are the default My.Forms instances, so the tests drive the same forms the program
    ''' itself uses.
    ''' </summary>
    Private ReadOnly forms As Global.ProgramBlocker.My.MyProject.MyForms = Global.ProgramBlocker.My.MyProject.Forms
    Private ReadOnly messages As New List(Of String)
    ''' <summary>
    ''' Message boxes block until closed, so this timer fires every 100 ms during a modal box,
    ''' closes each box and records its text.
    ''' </summary>
    Private WithEvents boxCloser As New Timer With {.Interval = 100, .Enabled = True}

    Public Sub New()
        ' Points the shared fullpath at a new random temp folder, so each test's saved files, such
        ' as enc.dll, stay apart; Dispose deletes that folder.
        fullpath = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    End Sub

    Private Sub boxCloser_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles boxCloser.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            ' Reads the shown text from the box's private msgbox_text field by reflection; if that
            ' field is absent, GetField returns Nothing and this line throws.
            messages.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
            box.Close()
        Next
    End Sub

    Private Sub SavePassword(ByVal password As String)
        ' Stores an encrypted password and a question/answer pair, so Form1 starts as if a
        ' password already exists.
        SaveEncryptedTextToFile(Encrypt(password))
        SaveEncryptedQuestions(Encrypt("First pet?" & vbNewLine & "Rex"))
    End Sub

    <Fact>
    Public Sub SavedPasswordIsReadAtStart()
        SavePassword("secret")
        forms.Form1.Show()

        Assert.Equal("secret", globalpassword)
        Assert.Equal("First pet?" & vbNewLine & "Rex", globalquestions)
        Assert.Equal("Change Password", forms.Form1.btnnewpass.Text)
        Assert.True(forms.Form1.SplitBlock.Enabled)
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub NoPasswordWarnsAndNewPasswordRefusesUnmatchedEntries()
        forms.Form1.Show()
        ' With nothing saved, loading is expected to show this warning exactly twice and to leave
        ' every action button disabled.
        Assert.Equal({"You don't have a password yet!, Please create a new password.",
                      "You don't have a password yet!, Please create a new password."}, messages)
        Assert.False(forms.Form1.btnOpen.Enabled OrElse forms.Form1.SplitBlock.Enabled OrElse forms.Form1.SplitUnblock.Enabled)

        forms.Form1.btnnewpass.PerformClick()
        forms.frmNewPassword.TextBox1.Text = "secret"
        forms.frmNewPassword.TextBox2.Text = "secreT"
        ' Clears the load warnings so that only the mismatch message is checked.
        messages.Clear()
        forms.frmNewPassword.Button1.PerformClick()

        Assert.Equal({"Password must match."}, messages)
        ' Unmatched entries must not create the data folder.
        Assert.False(Directory.Exists(fullpath))
    End Sub

    <Theory>
    <InlineData("secret", "secret", "secret", "Old and new passwords must not be the same")>
    <InlineData("wrong", "new", "new", "The old password you entered is wrong!")>
    <InlineData("secret", "new", "neW", "Password must match.")>
    Public Sub ChangePasswordRefusesBadEntries(ByVal old As String, ByVal newPassword As String, ByVal confirm As String, ByVal message As String)
        SavePassword("secret")
        forms.Form1.Show()
        forms.Form1.btnnewpass.PerformClick()
        forms.frmChangePassword.TextBox1.Text = old
        forms.frmChangePassword.TextBox2.Text = newPassword
        forms.frmChangePassword.TextBox3.Text = confirm
        forms.frmChangePassword.Button1.PerformClick()

        Assert.Equal({message}, messages)
        ' Whichever entry is bad, the stored password must still decrypt to the original "secret".
        Assert.Equal("secret", Decrypt(File.ReadAllText(Path.Combine(fullpath, "enc.dll"))))
    End Sub

    <Fact>
    Public Sub BlockAndUnblockProgram()
        ' The netsh tool used here keeps its rules in rules.txt beside its binary, so the test
        ' deletes and reads that file directly; the relative path climbs four folders from the
        ' test binary.
        Dim rulesFile As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/bin/rules.txt"))
        File.Delete(rulesFile)
        SavePassword("secret")
        forms.Form1.Show()
        forms.Form1.txtPath.Text = "/opt/Some App/Browser.exe"

        forms.Form1.SplitBlock.PerformClick()
        Assert.Equal({"name=Block_Browser" & vbTab & "dir=out" & vbTab & "program=/opt/Some App/Browser.exe" & vbTab & "action=block"}, File.ReadAllLines(rulesFile))
        forms.Form1.SplitUnblock.PerformClick()
        Assert.Empty(File.ReadAllLines(rulesFile))
        ' A second unblock finds no rule, so the tool's failure text reaches the user through
        ' Form1's Failed box while the form stays visible.
        forms.Form1.SplitUnblock.PerformClick()

        Assert.Equal(3, messages.Count)
        Assert.Equal({"Internet access has been blocked.", "Internet access has been unblocked."}, messages.Take(2))
        Assert.Contains("No rules match the specified criteria.", messages(2))
        Assert.True(forms.Form1.Visible)
    End Sub

    ''' <summary>
    ''' Stops the timer first, then closes every open form and removes the temp folder so the next
    ''' test starts fresh.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        boxCloser.Dispose()
        For Each openForm As Form In Application.OpenForms.Cast(Of Form).ToList()
            openForm.Close()
        Next
        If Directory.Exists(fullpath) Then Directory.Delete(fullpath, True)
    End Sub

End Class
