''' <summary>
''' Logging in through LoginForm as the program starts it.
''' </summary>
Public Class StartTests

    Private Function LogIn(ByVal Name As String, ByVal Password As String) As List(Of String)
        ' Uses the program's default LoginForm instance, the one the program itself shows, so the
        ' later checks on Forms.MainForm see the same objects.
        Dim Form = Forms.LoginForm
        Form.Show()
        Form.UserName.Text = Name
        Form.Password.Text = Password
        Return Answering(Sub() Form.LoginBTN.PerformClick())
    End Function

    <Fact>
    Public Sub AdminLogsInAndWrongPasswordIsRefused()
        Fresh()
        Assert.Equal({"用户名或密码错误！"}, LogIn("ADMIN", "wrong"))
        Assert.Equal({"请输入用户名和密码！"}, LogIn("ADMIN", ""))
        ' The right password shows no message. MainForm then shows the user, enables Button6, and
        ' StartForm reports role 0.
        Assert.Empty(LogIn("ADMIN", "admin"))
        Assert.Equal("ADMIN", Forms.MainForm.User.Text)
        Assert.True(Forms.MainForm.Button6.Enabled)
        Assert.Equal(0, Forms.StartForm.ReturnRole)
        ' Changing user must bring LoginForm back into view.
        Forms.MainForm.ChangeUserBTN.PerformClick()
        Assert.True(Forms.LoginForm.Visible)
    End Sub
End Class
