''' <summary>
''' Checks the user name and password through UM.UserManage, hands the user and role to StartForm
''' and shows MainForm. Closing it ends the program.
''' </summary>
Public Class LoginForm

    Private Sub LoginBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginBTN.Click
        If UserName.Text = Nothing Or Password.Text = Nothing Then
            MsgBox("请输入用户名和密码！")
            Exit Sub
        End If
        Dim UMG As New UM.UserManage
        UMG.SetPath(StartForm.ReturnPath)
        Dim Role As Integer = UMG.CheckUser(UserName.Text, Password.Text)
        If Role = -1 Then
            MsgBox("用户名或密码错误！")
            Password.Text = Nothing
        Else
            StartForm.SetUser(UserName.Text, Role)
            UserName.Text = Nothing
            Password.Text = Nothing
            ' Hidden, not closed: closing this window ends the program.
            Me.Hide()
            MainForm.Show()
        End If
    End Sub

    Private Sub ExitBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitBTN.Click
        Me.Close()
    End Sub

    Private Sub LoginForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        StartForm.Close()
    End Sub
End Class
