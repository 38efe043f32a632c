''' <summary>
''' Locks the program with a password: MainForm's groups are hidden, 切换用户 and the tray menu are
''' taken away, and WaitUnlock waits inside MainForm for the same password.
''' </summary>
Public Class UserLock

    Private Sub LockBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LockBTN.Click
        If String.Compare(LockPassword.Text, ReLockPassword.Text) <> 0 Then
            MsgBox("两次输入的密码不一致！请重新输入！")
            LockPassword.Text = Nothing
            ReLockPassword.Text = Nothing
            Exit Sub
        End If
        MainForm.StudentGroup.Visible = False
        MainForm.SystemGroup.Visible = False
        MainForm.ChangeUserBTN.Enabled = False
        StartForm.NotifyIcon.ContextMenuStrip = Nothing
        WaitUnlock.SetPassword(LockPassword.Text)
        WaitUnlock.MdiParent = MainForm
        WaitUnlock.Show()
        Me.Close()
    End Sub

    Private Sub CancelBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBTN.Click
        Me.Close()
    End Sub

    Private Sub UserLock_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        LockPassword.Text = Nothing
        ReLockPassword.Text = Nothing
    End Sub
End Class
