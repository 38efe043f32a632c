''' <summary>
''' Sets a new password for the user named in the title, which UserManager sets.
''' </summary>
Public Class UserManager_UpdatePassword

    Private Sub OKBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKBTN.Click
        If NewPassword.Text = Nothing Then
            MsgBox("请输入新密码！")
        ElseIf String.Compare(NewPassword.Text, RePassword.Text) <> 0 Then
            MsgBox("两次输入的密码不一致！请重新输入！")
        Else
            Dim UMG As New UM.UserManage
            UMG.SetPath(StartForm.ReturnPath)
            ' Me.Text is the user name that UserManager puts in the title, so the UPDATE changes
            ' the row whose 用户名 matches the title.
            UMG.UpdatePassword(Me.Text, NewPassword.Text)
            MsgBox("密码修改成功！")
            Me.Close()
        End If
        ' These lines run after every branch, so both boxes are emptied after an error message as
        ' well as after a change.
        NewPassword.Text = Nothing
        RePassword.Text = Nothing
    End Sub

    Private Sub CancelBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBTN.Click
        Me.Close()
    End Sub
End Class
