''' <summary>The program's start: the login dialog in front of the hidden menu.</summary>
Public Class LoginTests

    ''' <summary>
    ''' Shows the login dialog with the given credentials and clicks OK on it; any other modal form
    ''' is closed, and the texts of those dialogs come back in messages.
    ''' </summary>
    Private Function TryLogin(user As String, password As String, ByRef messages As List(Of String)) As DialogResult
        Dim result As DialogResult
        Using login As New NorriFen.LoginForm
            login.TbxUserID.Text = user
            login.TbxPassword.Text = password
            messages = RunAnswering(Sub() result = login.ShowDialog(),
                                    Sub(f) If f Is login Then login.BtnOK.PerformClick() Else f.Close())
        End Using
        Return result
    End Function

    ''' <summary>
    ''' The menu is shown while the login dialog is up; the answer below runs when that dialog
    ''' opens, so the cast fails the test if any other modal form appears first.
    ''' </summary>
    <Fact>
    Public Sub RightPasswordShowsMenuWithLoginUser()
        Dim menu = NorriFen.My.MyProject.Forms.MainMenu
        Dim shownHidden As Boolean
        RunAnswering(Sub() menu.Show(),
                     Sub(f)
                         Dim login = DirectCast(f, NorriFen.LoginForm)
                         ' Read before OK is clicked, so this records whether the menu was still
                         ' hidden while the dialog was open.
                         shownHidden = Not menu.Visible
                         login.TbxUserID.Text = "ADMIN"
                         login.TbxPassword.Text = "1234"
                         login.BtnOK.PerformClick()
                     End Sub)
        Assert.True(shownHidden)
        Assert.True(menu.Visible)
        Assert.Equal("ADMIN", menu.LblLoginUser.Text)
        ' A successful login must also leave a connection string that points at the NORRIFEN
        ' catalog.
        Assert.Contains("Initial Catalog=NORRIFEN", NorriFen.Configuration.GetSqlConnString)
        menu.Hide()
    End Sub

    <Fact>
    Public Sub WrongPasswordGivesCancelWithMessage()
        Dim messages As List(Of String) = Nothing
        Assert.Equal(DialogResult.Cancel, TryLogin("ADMIN", "wrong", messages))
        Assert.Contains("รหัสผู้ใช้หรือรหัสผ่านไม่ถูกต้อง", messages)
    End Sub

End Class
